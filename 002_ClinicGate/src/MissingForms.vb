' Screens of the program that this part of it lacks. The screens here call on them only to
' refresh their lists or to open them, so each holds just what those calls use.

''' <summary>The patient medical record screen.</summary>
Public Class frmPatMedical
    Inherits Form
    Friend cmbPatient As New ComboBox, cmbSePat As New ComboBox, cmbDoctor As New ComboBox, cmbSeDoctor As New ComboBox

    Public Sub gridView()
    End Sub

    Public Sub gridViewDia()
    End Sub
End Class

''' <summary>The prescription screen.</summary>
Public Class PatientPrescription
    Inherits Form
    Friend cmbPatient As New ComboBox, cmbSePat As New ComboBox, cmbDoctor As New ComboBox, cmbSeDoctor As New ComboBox

    Public Sub gridView()
    End Sub

    Public Sub gridViewDia()
    End Sub
End Class

''' <summary>The appointments screen.</summary>
Public Class frmApp
    Inherits Form
    Friend CmbSePatient As New ComboBox, cmbDoctor As New ComboBox, cmbdoc As New ComboBox, CmbOptDoctor As New ComboBox
End Class

''' <summary>The invoice screen.</summary>
Public Class frmInvoice
    Inherits Form
    Friend cmbPatient As New ComboBox, cmbSePatient As New ComboBox, cmbDoctor As New ComboBox, cmbSeDoctor As New ComboBox
End Class

''' <summary>The purchases screen.</summary>
Public Class frmPurchases
    Inherits Form
    Friend cmbDoctor As New ComboBox, cmbseDoctor As New ComboBox
End Class

''' <summary>The older patient photo screen.</summary>
Public Class frmPatPhoto
    Inherits Form

    Public Sub gridView()
    End Sub
End Class

''' <summary>The insurance companies screen.</summary>
Public Class frmInsurance
    Inherits Form
End Class

''' <summary>The referral sites screen.</summary>
Public Class frmReferral
    Inherits Form
End Class

''' <summary>The patient groups (companies) screen.</summary>
Public Class frmGroups
    Inherits Form
End Class

''' <summary>The window that shows one patient's report.</summary>
Public Class frmphotoreport
    Inherits Form
    Friend WithEvents CrystalReportViewer1 As New CrystalDecisions.Windows.Forms.CrystalReportViewer With {.Dock = DockStyle.Fill}

    Public Sub New()
        Controls.Add(CrystalReportViewer1)
        Size = New Size(850, 500)
    End Sub

    ''' <summary>The report comes without its filter, so the patient's selection formula is applied here.</summary>
    Private Sub frmphotoreport_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        CrystalReportViewer1.SelectionFormula = Gs_SelectionFormula
    End Sub
End Class
