''' <summary>
''' The program's main window: every screen opens inside it from its menu.
''' </summary>
Public Class Main

    ''' <summary>
    ''' The caption is msgTitle, the same title the other screens put on their message boxes.
    ''' </summary>
    Private Sub Main_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = msgTitle
    End Sub

    ''' <summary>Shows a screen as a window of Main.</summary>
    Private Sub OpenScreen(ByVal frm As Form)
        ' MdiParent must be set before Show so the screen opens inside Main; closeallButNotThis
        ' and Normalizeall only reach screens listed in Main.MdiChildren.
        frm.MdiParent = Me
        frm.Show()
        ' Each menu passes the form's default instance, so a screen that is already open is only
        ' brought to the front by Activate rather than opened twice; after it is closed, the next
        ' click makes a fresh one.
        frm.Activate()
    End Sub

    Private Sub mnuPatients_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuPatients.Click
        ' Each menu item maps to one screen, and the handlers differ only in the form they pass to
        ' OpenScreen, so another screen needs one more handler of this shape.
        OpenScreen(frmPatFile)
    End Sub

    Private Sub mnuImport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuImport.Click
        OpenScreen(ExcelData)
    End Sub

    Private Sub mnuStaff_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuStaff.Click
        OpenScreen(frmDoctorStuff)
    End Sub

    Private Sub mnuCharges_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuCharges.Click
        OpenScreen(frmTreatment)
    End Sub

    Private Sub mnuHospital_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuHospital.Click
        OpenScreen(FrmHosptal)
    End Sub

    Private Sub mnuLabTests_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuLabTests.Click
        OpenScreen(frmLabTest)
    End Sub

    Private Sub mnuVaccinations_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuVaccinations.Click
        OpenScreen(frmVaccination)
    End Sub

    Private Sub mnuEthnic_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuEthnic.Click
        OpenScreen(frmGenetic)
    End Sub

    Private Sub mnuPatientLab_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuPatientLab.Click
        OpenScreen(frmPetLabTes)
    End Sub

    Private Sub mnuPatientVaccination_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuPatientVaccination.Click
        OpenScreen(frmPetVaccination)
    End Sub

    Private Sub mnuEvents_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuEvents.Click
        OpenScreen(FrmEvents)
    End Sub

    Private Sub mnuPhotos_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuPhotos.Click
        OpenScreen(frmnewPatPhoto)
    End Sub

    Private Sub mnuClaim_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuClaim.Click
        OpenScreen(frmInsuraceClaim)
    End Sub
End Class
