<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.mnuPatients = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuImport = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStaff = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCharges = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHospital = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLabTests = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuVaccinations = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEthnic = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPatientLab = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPatientVaccination = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEvents = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPhotos = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuClaim = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPatients, Me.mnuImport, Me.mnuStaff, Me.mnuCharges, Me.mnuHospital, Me.mnuLabTests, Me.mnuVaccinations, Me.mnuEthnic, Me.mnuPatientLab, Me.mnuPatientVaccination, Me.mnuEvents, Me.mnuPhotos, Me.mnuClaim})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1024, 24)
        Me.MenuStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.MenuStrip1.TabIndex = 0
        '
        'mnuPatients
        '
        Me.mnuPatients.Name = "mnuPatients"
        Me.mnuPatients.Text = "Patients"
        '
        'mnuImport
        '
        Me.mnuImport.Name = "mnuImport"
        Me.mnuImport.Text = "Import Patients"
        '
        'mnuStaff
        '
        Me.mnuStaff.Name = "mnuStaff"
        Me.mnuStaff.Text = "Doctors && Staff"
        '
        'mnuCharges
        '
        Me.mnuCharges.Name = "mnuCharges"
        Me.mnuCharges.Text = "Charges"
        '
        'mnuHospital
        '
        Me.mnuHospital.Name = "mnuHospital"
        Me.mnuHospital.Text = "Hospital Structure"
        '
        'mnuLabTests
        '
        Me.mnuLabTests.Name = "mnuLabTests"
        Me.mnuLabTests.Text = "Lab Tests"
        '
        'mnuVaccinations
        '
        Me.mnuVaccinations.Name = "mnuVaccinations"
        Me.mnuVaccinations.Text = "Vaccinations"
        '
        'mnuEthnic
        '
        Me.mnuEthnic.Name = "mnuEthnic"
        Me.mnuEthnic.Text = "Ethnic Groups"
        '
        'mnuPatientLab
        '
        Me.mnuPatientLab.Name = "mnuPatientLab"
        Me.mnuPatientLab.Text = "Patient Lab Tests"
        '
        'mnuPatientVaccination
        '
        Me.mnuPatientVaccination.Name = "mnuPatientVaccination"
        Me.mnuPatientVaccination.Text = "Patient Vaccinations"
        '
        'mnuEvents
        '
        Me.mnuEvents.Name = "mnuEvents"
        Me.mnuEvents.Text = "Events"
        '
        'mnuPhotos
        '
        Me.mnuPhotos.Name = "mnuPhotos"
        Me.mnuPhotos.Text = "Patient Photos && X-Ray"
        '
        'mnuClaim
        '
        Me.mnuClaim.Name = "mnuClaim"
        Me.mnuClaim.Text = "Insurance Claim"
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Controls.Add(Me.MenuStrip1)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Main"
        Me.Text = "HospitalGate"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuPatients As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuImport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStaff As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCharges As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHospital As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLabTests As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuVaccinations As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEthnic As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPatientLab As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPatientVaccination As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEvents As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPhotos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuClaim As System.Windows.Forms.ToolStripMenuItem
End Class
