' Manages photo records for patients: each Rxphotos row ties a patient and a doctor to a folder
' under PICPath, and the chosen image files are copied into that folder. A patient is found
' through the upper search box (PASESR fills gridResult and sets patientid), images are picked
' with cmdimport, which fills allPathPhot, imagecoll and the thumbnail list, and Save copies the
' files and inserts the row. edit updates the row loaded by a click in gridPatPhoto. gridview
' lists records, filtered by the doctor combo and by the patient chosen in the lower search box
' (PASESR1 fills gridsepat and sets paientid). The queries here share cmd, ad, ds and Dr, which is
' why ds.Tables and cmd.Parameters are cleared around them; other routines rename a doctor's
' folder with a suffix and back, recording an encoded key in the registry.
Imports System.Security.Cryptography
Imports System.IO
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Public Class frmnewPatPhoto
    ''' <summary>
    ''' Starts as the application base folder. When the database lives elsewhere, Load replaces it
    ''' with the folder two levels above the database file, and the folder-renaming routines build
    ''' their paths from it.
    ''' </summary>
    Dim pathpat As String = AppDomain.CurrentDomain.BaseDirectory
    ''' <summary>
    ''' Key of the Rxphotos row loaded by a grid click. 0 means no row is loaded, and Delete returns
    ''' at once in that case.
    ''' </summary>
    Private rxid As Integer
    ''' <summary>
    ''' Patient chosen in the upper search (gridResult) or taken from a clicked record row. Save and
    ''' edit refuse to run while it is 0, and clearing txtPatient sets it back to 0.
    ''' </summary>
    Private patientid As Integer
    ''' <summary>
    ''' WHERE text that each gridview call builds from the doctor and patient filters and empties
    ''' again at its end, so conditions never carry over between calls.
    ''' </summary>
    Private wCond As String = ""
    ''' <summary>
    ''' Maps an image's file name, used as the key, to the full path it was imported from.
    ''' RefreshImage looks paths up here by the first line of a list item's text. Adding a second
    ''' file with the same name throws inside a swallowed Try, so the first path stays.
    ''' </summary>
    Dim imagecoll As New Microsoft.VisualBasic.Collection()
    ''' <summary>
    ''' Comma-joined source paths of the images currently imported, for example
    ''' "C:\P\a.jpg,C:\Q\b.jpg". Save and edit copy each entry into the patient's folder, and
    ''' clearlist1 removes entries for deleted thumbnails.
    ''' </summary>
    Private allPathPhot As String = ""
    ''' <summary>
    ''' Set from column 4 (photopath) of a clicked record row; ClearME, cmdimport and the clear-all
    ''' branch of clearlist1 empty it.
    ''' </summary>
    Private tmpArrPhoto As String = ""
    ''' <summary>
    ''' Thumbnails shown in lvImgs. Each list item's image index points into this list in the order
    ''' showimages loaded the files.
    ''' </summary>
    Dim Limglst As New ImageList
    ''' <summary>
    ''' Counter behind GetIndexofImg. ClearList and cmdimport reset it to 0, and the For loop in
    ''' Load also uses it, so it only counts list items after a reset.
    ''' </summary>
    Dim i As Integer = 0

    ''' <summary>
    ''' Patient picked in the lower filter grid (gridsepat); gridview filters on it.
    ''' </summary>
    Private paientid As Integer
    Private doctorid As Integer
    ''' <summary>
    ''' Root of the photo folders: the database path with its file name replaced by "Image". A
    ''' record's folder is PICPath, then the doctor id, an apostrophe, a backslash and the patient
    ''' name. With DataPath "C:\App\DataBase\HOSPITAL08.mdb" and doctor 7, the folder is
    ''' "C:\App\DataBase\Image7'\" followed by the name.
    ''' </summary>
    Dim PICPath As String
    ''' <summary>
    ''' Scratch values shared by encryptFolder, decrypt and Button3_Click_1: Path is the folder's
    ''' current full name, Data the part below pathpat, and Fil pathpat itself.
    ''' </summary>
    Dim Path As String
    Dim Data As String
    Dim Fil As String
    ''' <summary>
    ''' Suffix that encryptFolder appends to a folder name and that decrypt and Button3_Click_1
    ''' expect to find on it.
    ''' </summary>
    Dim Ext As String = ".{645FF040-5081-101B-9F08-00AA002F954E}"
    ''' <summary>
    ''' Name the renaming routines give the folder: suffixed in encryptFolder, plain in decrypt.
    ''' </summary>
    Dim FileName As String
    ''' <summary>
    ''' Encoded registry key and value computed by decrypt and Button3_Click_1, and the stored value
    ''' they compare against.
    ''' </summary>
    Dim unsecfilepath As String
    Dim unsecpass As String
    Dim unsecget As String

    Sub PrintImage()
    End Sub

    ''' <summary>
    ''' Hands out ListView image indexes. Display calls it before adding each item, so Items.Count
    ''' is the number of items already added. First call: i=0 and Count=0 fail the test, and the
    ''' function falls through returning 0. Second call: 0&lt;1 gives 1. Third call gives 2. Items
    ''' therefore get indexes 0, 1, 2 in the same order showimages filled Limglst.
    ''' </summary>
    Public Function GetIndexofImg() As Integer
        If i < lvImgs.Items.Count Then
            i += 1
            Return i
        End If
    End Function

    Public Sub lvImgs_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Public Sub ClearProperties()
    End Sub

    ''' <summary>
    ''' Loads each path into Limglst in order. A file that cannot be opened as a bitmap is skipped
    ''' silently and adds no thumbnail. MDL.pimg is left holding the last bitmap loaded, which
    ''' ReleaseResources disposes.
    ''' </summary>
    Public Sub showimages(ByVal imgs() As String)
        Dim pathi As String
        For Each pathi In imgs
            Try
                MDL.pimg = New Bitmap(pathi)
                Limglst.Images.Add(MDL.pimg)
            Catch ex As Exception

            End Try

        Next
    End Sub

    ''' <summary>
    ''' Disposes the two shared bitmaps in MDL. Both must have been assigned first, because calling
    ''' Dispose on Nothing throws.
    ''' </summary>
    Public Sub ReleaseResources()
        MDL.img.Dispose()
        MDL.pimg.Dispose()
    End Sub

    ''' <summary>
    ''' The / operator yields a Double, and returning it as Integer rounds to the nearest value with
    ''' ties to even. 1536 bytes gives 1.5 and returns 2, 2560 gives 2.5 and returns 2, and 511
    ''' returns 0.
    ''' </summary>
    Public Function ConvertToKB(ByVal bytes As Integer) As Integer
        Return (bytes / 1024)
    End Function

    ''' <summary>
    ''' Each print page draws the selected images through RefreshImage. HasMorePages is never set,
    ''' so printing stops after one page.
    ''' </summary>
    Private Sub imgPD_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles imgPD.PrintPage
        RefreshImage(e)
    End Sub

    ''' <summary>
    ''' For every selected list item, the first line of its text is the file name (Display writes
    ''' the name, a newline, then "W x H"). That name is the key into imagecoll for the source path.
    ''' The file is reopened from disk, drawn at MDL.imgX, MDL.imgY and disposed, so several
    ''' selected images all land on that one point. A name missing from imagecoll makes the
    ''' collection lookup throw.
    ''' </summary>
    Public Sub RefreshImage(ByVal e As PrintPageEventArgs)

        If lvImgs.SelectedItems.Count > 0 Then
            For Each itm As ListViewItem In lvImgs.SelectedItems
                Dim ss() As String = Split(itm.Text, vbNewLine)
                Dim bmp As Bitmap = New Bitmap(CStr(imagecoll(ss(0))))
                e.Graphics.DrawImage(bmp, New Point(MDL.imgX, MDL.imgY))
                bmp.Dispose()
            Next
        End If

    End Sub

    'Clear List
    Public Sub ClearList()
        ' Resetting i keeps GetIndexofImg in step with the emptied thumbnail list.
        i = 0
        Limglst.Images.Clear()
        lvImgs.Items.Clear()

    End Sub

    Private Sub lvImgs_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Try
            Process.Start(MDL.imgPath4mlvimgs)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub cmdPrintImg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub frmPatPhoto_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Normalizeall()
    End Sub

    ''' <summary>
    ''' Sets the button colours, works out pathpat and PICPath, fills both doctor combos, then runs
    ''' gridview and ClearME. ClearME ends in ClearList, which resets i after the path loop below
    ''' has used it as its counter.
    ''' </summary>
    Private Sub frmPatPhoto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        frmLoad(Me)
        ApplyFormat(dtpDate)
        cmdClear.BackColor = colors.cmd_clear
        cmdSave.BackColor = colors.cmd_save
        cmdEdit.BackColor = colors.cmd_edit
        cmdClose.BackColor = colors.cmd_clear
        cmdDelete.BackColor = colors.cmd_delete
        cmdprint.BackColor = colors.cmd_print
        Button2.BackColor = colors.cmd_search
        cmdedit2.BackColor = colors.cmd_edit
        cmdClearList.BackColor = colors.cmd_delete


        ' When the database is not the default one under the application folder, pathpat becomes
        ' appPath minus its last two segments. "D:\Data\DataBase\HOSPITAL08.mdb" splits into 4
        ' parts, and the loop takes parts 0 and 1, giving "D:\Data\". An empty part, as at the
        ' start of "\\srv\share\DataBase\x.mdb", adds a bare backslash, giving "\\srv\share\".
        If appPath <> AppDomain.CurrentDomain.BaseDirectory & "DataBase\HOSPITAL08.mdb" Then
            Dim arrPath As Object = Split(appPath, "\")
            Dim tmpPath As String = ""
            For i = 0 To arrPath.Length - 3
                If arrPath(i) = "" Then
                    tmpPath += "\"
                Else
                    tmpPath = tmpPath & arrPath(i) & "\"
                End If

            Next i
            pathpat = tmpPath
            Dim arrDataPatPath
            arrDataPatPath = ""
        End If


        PICPath = DataPath.Replace("HOSPITAL08.mdb", "Image")

        '-Add doctor to combo
        LoadComboAdd(Me.cmbdoctor, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES where emp_designation<>2 And empId In (" & Doctors_Ava.allEmp & ")   order by emp_firstname", "-Select-", "-Add New-", 0)

        'load combo print
        LoadCombo(Me.cmbsedoctor, "EMPLOYEES", "select empId as code,emp_firstname+' '+emp_lastname as name from EMPLOYEES where emp_designation<>2 And empId In (" & Doctors_Ava.allEmp & ")   order by emp_firstname", "-Select-", 0)


        CL_DateFormat(dtpDate)

        ' gridview fills the record grid first. ClearME then sets cmbSePatient, whose handler runs
        ' gridview again when the index changes.
        gridview()
        ClearME()

        cmbPatient.Visible = False

        ' Setting these indexes raises their SelectedIndexChanged handlers. With the search boxes
        ' still empty, PASESR and PASESR1 only zero patientid and paientid and return.
        cmbpn.SelectedIndex = 1
        cmbrec.SelectedIndex = 1

        cmbSepn.SelectedIndex = 1
        cmbSerec.SelectedIndex = 1
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        ClearME()
    End Sub

    Private Sub cmbPatient_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPatient.SelectedIndexChanged
    End Sub

    Private Sub txtSePatient_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSePatient.TextChanged
        gridview()
    End Sub

    Private Sub cmbSePatient_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSePatient.SelectedIndexChanged
        gridview()
    End Sub

    ''' <summary>
    ''' Returns the form to new-record mode: fields emptied, search panels hidden, Save enabled,
    ''' Edit, Delete and cmdedit2 disabled, and import paths and thumbnails cleared. Setting
    ''' cmbSePatient reruns gridview through its handler. Emptying txtPatient and txtsepat zeroes
    ''' patientid and paientid through their search routines.
    ''' </summary>
    Private Sub ClearME()

        cmbSePatient.SelectedIndex = 1
        txtNotes.Text = ""
        cmbdoctor.SelectedIndex = 0
        cmbsedoctor.SelectedIndex = 0
        dtpDate.Value = Now

        txtSePatient.Text = ""
        'new manual search
        txtsepat.Text = ""
        txtPatient.Text = ""
        pPoss.Visible = False
        gridResult.Visible = False
        cmdedit2.Enabled = False

        tmpArrPhoto = ""
        allPathPhot = ""
        panpat.Visible = False
        txtsepat.Text = ""

        cmdEdit.Enabled = False
        cmdSave.Enabled = True


        FormValidate(Me)
        cmdEdit.Enabled = False
        cmdDelete.Enabled = False
        ' Clears the field error marks left by earlier Err.SetError calls.
        Err.Clear()

        ClearList()
        ApplyFormat(dtpDate)
    End Sub
    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        ClearME()
    End Sub

    ''' <summary>
    ''' Copies the clicked row into the edit fields, following the column order of gridview's query:
    ''' 0 patientId, 1 name, 2 Photo_dt, 3 Notes, 4 photopath, 6 rxid, 7 doctorid. patientid is set
    ''' before txtPatient.Text because that text change loads cmbPatient for the current patientid,
    ''' and cmbPatient's text names the photo folder.
    ''' </summary>
    Private Sub gridPatPhoto_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridPatPhoto.CellClick
        Dim RowNumber As Int16
        Try
            With gridPatPhoto
                RowNumber = .CurrentCell.RowIndex

                rxid = CInt(.Rows(RowNumber).Cells(6).Value.ToString)
                patientid = CInt(.Rows(RowNumber).Cells(0).Value)
                txtPatient.Text = .Rows(RowNumber).Cells(1).Value.ToString
                dtpDate.Value = CDate(.Rows(RowNumber).Cells(2).Value.ToString)
                txtNotes.Text = .Rows(RowNumber).Cells(3).Value.ToString
                tmpArrPhoto = .Rows(RowNumber).Cells(4).Value.ToString

                ' A null doctorid becomes 0 before it reaches SelectCombo.
                SelectCombo(cmbdoctor, Val(IIf(IsDBNull(.Rows(RowNumber).Cells(7).Value) = True, 0, .Rows(RowNumber).Cells(7).Value)), "")

            End With
        Catch ex As Exception
            ' A bad cell value is reported, but the buttons below are enabled regardless.
            MsgBox(ex.Message)
        End Try
        ' doctorid is read back from the combo after SelectCombo. Delete and edit still take the
        ' doctor from the combo itself when building folder paths.
        doctorid = GetItemData(cmbdoctor, -1)
        gridResult.VirtualMode = False
        pPoss.Visible = False
        Label29.Visible = False
        cmdEdit.Enabled = True
        cmdedit2.Enabled = True
        cmdDelete.Enabled = True
        FormValidate(Me)
        cmdSave.Enabled = False
    End Sub

    ''' <summary>
    ''' Deletes a record only when its photo folder is empty. An empty folder is removed together
    ''' with its Rxphotos row. Otherwise the folder is opened so the user can empty it, and nothing
    ''' is deleted.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        If rxid = 0 Then Exit Sub
        Try

            ' The folder path comes from the doctor combo and cmbPatient, so both must still show
            ' the loaded record.
            If Directory.GetFiles(PICPath & GetItemData(cmbdoctor, -1) & "'\" & cmbPatient.Text).Length = 0 Then
                Directory.Delete(PICPath & GetItemData(cmbdoctor, -1) & "'\" & cmbPatient.Text)
                State()
                Sql = "delete from Rxphotos where rxid=" & rxid
                cmd.CommandText = Sql
                cmd.ExecuteNonQuery()
                MsgBox(msgDeleted, , msgTitle)
                gridview()
                ClearME()
                ClearList()

            Else
                MsgBox("can not delete this folder,must empty the folder", , msgTitle)
                Process.Start(PICPath & GetItemData(cmbdoctor, -1) & "'\" & cmbPatient.Text)
            End If

        Catch ex As Exception
            ' Any exception above, for example GetFiles throwing on a missing folder, still
            ' deletes the row and refreshes the form.
            State()
            Sql = "delete from Rxphotos where rxid=" & rxid
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()
            MsgBox(msgDeleted, , msgTitle)
            gridview()
            ClearME()
            ClearList()

        End Try
    End Sub

    ''' <summary>
    ''' Adds one record per patient and doctor pair. The steps run in order: field validation,
    ''' module check, duplicate check, file copy into the patient folder, then an insert. The insert
    ''' stores the folder path, not the list of files.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim u As Boolean = True

        u = TextValidation(Me)
        If u = False Then Exit Sub

        ' Without the module flag the handler exits either way. Answering Yes only opens the
        ' upgrade page first.
        If Not MoSch.Access_XRay Then
            If MsgBox("This Module is allowed only in a higher Version!, Would you like to upgrade your version now?!", vbInformation + MsgBoxStyle.YesNo, Clinic) = MsgBoxResult.Yes Then
                Try
                    If MoSch.MyNameIs = MoSch.MyName.Hospital Then
                        Process.Start("http://www.vendorsite.example/HospitalGate/hospital-software.asp")
                    Else
                        Process.Start("http://www.vendorsite.example/Clinicgate/Medical_Billing_Software_Clinicg08.asp")
                    End If
                Catch ex As Exception
                    MsgBox("Error in internet connection!", vbCritical, Clinic)
                End Try
                Exit Sub
            Else
                Exit Sub
            End If
        End If

        doctorid = GetItemData(cmbdoctor, -1)

        If Trim(txtPatient.Text) = "" Or patientid = 0 Then
            Err.SetError(txtPatient, "Cannot leave this Field blank")
            txtPatient.Focus()
            Exit Sub
        End If

        If cmbdoctor.SelectedIndex = 0 Then
            Err.SetError(cmbdoctor, "Cannot leave this Field blank")
            Exit Sub
        End If


        State()
        ' The previous reader on the shared connection is closed before cmd runs a new one.
        Dr.Close()
        cmd.CommandText = "select Rxphotos.patientId from Rxphotos where patientId=" & patientid & " and doctorid=" & GetItemData(cmbdoctor, -1)
        Dr = cmd.ExecuteReader
        ' A second record for the same patient and doctor is refused, since both would point at
        ' the same folder.
        If Dr.Read Then
            MsgBox("The Patient already exists", MsgBoxStyle.Information, msgTitle)
            Exit Sub
        End If

        If Not Directory.Exists(PICPath & doctorid & "'\" & cmbPatient.Text) Then
            Directory.CreateDirectory(PICPath & doctorid & "'\" & cmbPatient.Text)
        End If

        ' An empty allPathPhot splits into one empty entry. Copying it throws and is skipped,
        ' leaving op empty and allPathPhot unchanged.
        Dim fileEntries As Object = Split(allPathPhot, ",")
        Dim op As String = ""
        For Each photoFile As String In fileEntries
            Dim EntryName() As String = Split(photoFile, "\")
            Try
                ' Taking the substring from the last separator keeps the leading backslash:
                ' "C:\Pics\a.jpg" yields "\a.jpg", which is appended to the folder path. A copy
                ' that fails, for instance because that name already exists in the folder, is
                ' skipped and left out of op.
                File.Copy(photoFile, PICPath & doctorid & "'\" & cmbPatient.Text & photoFile.Substring(photoFile.LastIndexOf(IO.Path.DirectorySeparatorChar)))
                photoFile = PICPath & doctorid & "'\" & cmbPatient.Text & photoFile.Substring(photoFile.LastIndexOf(IO.Path.DirectorySeparatorChar))
                If op = "" Then
                    op = photoFile
                Else
                    op = op & "," & photoFile
                End If
            Catch ex As Exception

            End Try


        Next photoFile
        ' allPathPhot switches to the copied locations only when at least one copy succeeded.
        If op <> "" Then
            allPathPhot = op
        End If

        State()
        ' The "?" placeholders are positional, so Notes is added before the folder path to match
        ' their order in the statement.
        cmd.CommandText = "insert into Rxphotos(patientId,Photo_dt,Notes,photopath,doctorid)values('" & patientid & "','" & Format(dtpDate.Value, LocalFormat) & "',?, ?,'" & GetItemData(cmbdoctor, -1) & "')"
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("?", Trim(txtNotes.Text))
        cmd.Parameters.AddWithValue("?", PICPath & doctorid & "'\" & cmbPatient.Text)
        cmd.ExecuteNonQuery()
        ' Parameters are cleared again so the next statement on the shared cmd starts with none.
        cmd.Parameters.Clear()

        MsgBox(msgSuccess, , msgTitle)
        ClearME()
        gridview()
        ClearList()
    End Sub

    ''' <summary>
    ''' Works only after a record row click has enabled cmdedit2, and it applies the same module
    ''' check as Save before calling edit.
    ''' </summary>
    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click

        If Not MoSch.Access_XRay Then
            If MsgBox("This Module is allowed only in a higher Version!, Would you like to upgrade your version now?!", vbInformation + MsgBoxStyle.YesNo, Clinic) = MsgBoxResult.Yes Then
                Try
                    Process.Start("http://www.vendorsite.example/HospitalGate/hospital-software.asp")
                Catch ex As Exception
                    MsgBox("Error in internet connection!", vbCritical, Clinic)
                End Try
                Exit Sub
            Else
                Exit Sub
            End If
        End If
        If cmdedit2.Enabled = False Then Exit Sub
        edit()
    End Sub
    ''' <summary>
    ''' Updates the loaded record by rxid with the current fields, after copying any newly imported
    ''' files into the folder of the selected doctor and patient. The stored folder path is rebuilt
    ''' from the combos, so choosing another doctor points the record at that doctor's folder.
    ''' </summary>
    Sub edit()
        If Trim(txtPatient.Text) = "" Or patientid = 0 Then
            Err.SetError(txtPatient, "Cannot leave this Field blank")
            txtPatient.Focus()
            Exit Sub
        End If
        If cmbdoctor.SelectedIndex = 0 Then
            Err.SetError(cmbdoctor, "Cannot leave this Field blank")
            Exit Sub
        End If


        If Not Directory.Exists(PICPath & GetItemData(cmbdoctor, -1) & "'\" & "'" & cmbPatient.Text) Then
            Directory.CreateDirectory(PICPath & GetItemData(cmbdoctor, -1) & "'\" & cmbPatient.Text)
        End If

        ' Follows the same split and copy rules as Save: an empty import or files whose names
        ' already exist in the folder are skipped.
        Dim fileEntries As Object = Split(allPathPhot, ",")
        Dim op As String = ""

        For Each photoFile As String In fileEntries
            Dim EntryName() As String = Split(photoFile, "\")
            Try
                File.Copy(photoFile, PICPath & GetItemData(cmbdoctor, -1) & "'\" & cmbPatient.Text & photoFile.Substring(photoFile.LastIndexOf(IO.Path.DirectorySeparatorChar)))
                photoFile = PICPath & GetItemData(cmbdoctor, -1) & "'\" & cmbPatient.Text & photoFile.Substring(photoFile.LastIndexOf(IO.Path.DirectorySeparatorChar))
                If op = "" Then
                    op = photoFile
                Else
                    op = op & "," & photoFile & ","
                End If
            Catch ex As Exception

            End Try


        Next photoFile


        State()
        ' patientId and Photo_dt are written as quoted text, while Notes and photopath go through
        ' the positional parameters in that order.
        Sql = "update Rxphotos set patientId='" & patientid & "',Photo_dt='" & Format(dtpDate.Value, LocalFormat) & "',Notes=?,photopath=?,doctorid=" & GetItemData(cmbdoctor, -1) & " where rxid=" & rxid
        cmd.CommandText = Sql
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("?", Trim(txtNotes.Text))
        cmd.Parameters.AddWithValue("?", PICPath & GetItemData(cmbdoctor, -1) & "'\" & cmbPatient.Text)
        cmd.ExecuteNonQuery()
        cmd.Parameters.Clear()

        MsgBox(msgSuccess, , msgTitle)
        ClearME()
        fileEntries = ""
        ' imagecoll is emptied so names from this import can be used as keys again in the next
        ' one.
        imagecoll.Clear()
        gridview()
        ClearList()

    End Sub

    Sub ImportImagesOnCell()
    End Sub

    Private Sub cmdSlide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub tmrSShow_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrSShow.Tick
    End Sub

    Private Sub txtNotes_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNotes.Leave
        txtNotes.Text = upper(txtNotes.Text)
    End Sub

    ''' <summary>
    ''' Opens the selected patient's photo folder in the shell. Both combos need a choice, and a
    ''' path that cannot be opened shows a message instead.
    ''' </summary>
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If cmbPatient.SelectedIndex = 0 Then
            Err.SetError(cmbPatient, "Cannot leave this Field blank")
            Exit Sub
        End If
        If cmbdoctor.SelectedIndex = 0 Then
            Err.SetError(cmbdoctor, "Cannot leave this Field blank")
            Exit Sub
        End If
        Try
            Process.Start(PICPath & GetItemData(cmbdoctor, -1) & "'\" & cmbPatient.Text)
        Catch ex As Exception
            MsgBox("Cannot found Images Path.", MsgBoxStyle.Critical, Clinic)
        End Try
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtsepat.TextChanged
        PASESR1()
    End Sub

    ''' <summary>
    ''' Runs the lower patient search. An empty box zeroes paientid and leaves before the panel is
    ''' shown. Otherwise IsNumeric's result and the two filter combo indexes go to PatientSearch,
    ''' and the result grid shows name, mobile and file number.
    ''' </summary>
    Private Sub PASESR1()
        Dim FergP As Boolean = False
        Try
            If Trim(txtsepat.Text) = "" Then
                paientid = 0

                Exit Sub
            Else
                FergP = IsNumeric(Trim(txtsepat.Text))
                gridsepat.DataSource = PatientSearch(FergP, cmbSepn.SelectedIndex, cmbSerec.SelectedIndex, Trim(txtsepat.Text))
                With gridsepat
                    .Columns(0).Visible = False
                    .Columns(1).HeaderCell.Value = "Patient Name"
                    .Columns(2).HeaderCell.Value = "Mobile"
                    .Columns(3).HeaderCell.Value = "File#"
                    .Columns(4).Visible = False
                    .Columns(5).Visible = False
                End With
            End If
        Catch ex As Exception
        End Try

        ' The panel opens even when the search threw, because the Catch is empty.
        gridsepat.Visible = True
        panpat.Visible = True
        picExit.Visible = True
    End Sub

    ''' <summary>
    ''' Builds a LIKE filter over txtsepat: when N is True it matches file number or mobile,
    ''' otherwise name forms. Each "?" receives the trimmed text plus "%", so only values starting
    ''' with that text match.
    ''' </summary>
    Private Sub subGridResult(ByVal N As Boolean)
        Dim cond As String = ""
        If N = True Then
            If Trim(txtsepat.Text) <> "" Then

                If cond = "" Then
                    cond = "(PATIENT_DETAILS.patient_regno like ? or patient_Details.patient_mobile like ?)"
                Else
                    cond = " and (PATIENT_DETAILS.patient_regno like ? or patient_Details.patient_mobile like ?) "
                End If
            End If
        Else
            If Trim(txtsepat.Text) <> "" Then


                If cond = "" Then
                    cond = "(Patient_Details.patient_firstname+' '+Patient_Details.patient_lastname like ? or patient_Details.patient_lastname like ?) or Patient_Details.patient_firstname+' '+ patient_Details.patient_lastname like ? "
                Else
                    cond = " and (Patient_Details.patient_firstname+' '+Patient_Details.patient_lastname like ? or patient_Details.patient_lastname like ?) or Patient_Details.patient_firstname+' '+ patient_Details.patient_lastname like ? "
                End If
            End If
        End If

        State()
        ds.Tables.Clear()
        Sql = "Select Patient_Details.patientId,Patient_Details.patient_firstname+' '+Patient_Details.patient_lastname as PatientNameo,Patient_Details.patient_mobile,Patient_Details.patient_regno,Patient_Details.patient_firstname,Patient_Details.patient_lastname from Patient_Details Left OUter Join Titles on Patient_Details.patient_title = Titles.TitleId"
        ' With no text the query lists every patient, highest file number first.
        If cond <> "" Then
            Sql = Sql & " where (" & cond & ") ORDER BY PATIENT_DETAILS.patient_regno"
        Else
            Sql = Sql & " ORDER BY Patient_Details.patient_regno Desc"
        End If



        cmd.CommandText = Sql
        cmd.Parameters.Clear()
        ' Splitting on "?" gives one more part than there are placeholders. The number branch has
        ' 2 placeholders, giving 3 parts and 2 parameters. The name branch gets 3 parameters. An
        ' empty cond gives 1 part and no parameters.
        For k As Integer = 1 To Split(cond, "?").Length - 1
            cmd.Parameters.AddWithValue("?", Trim(txtsepat.Text) & "%")
        Next
        ad.SelectCommand = cmd
        ad.Fill(ds, "PATIENT_DETAILS")
        cmd.Parameters.Clear()
        gridsepat.DataSource = ds.Tables("PATIENT_DETAILS")
        With gridsepat
            .Columns(0).Visible = False
            .Columns(1).HeaderCell.Value = "Patient Name"
            .Columns(2).HeaderCell.Value = "Mobile"
            .Columns(3).HeaderCell.Value = "File#"
            .Columns(4).Visible = False
            .Columns(5).Visible = False
        End With

    End Sub

    ''' <summary>
    ''' Picks a patient for the record filter: paientid comes from hidden column 0 and the name goes
    ''' into txtsepat. That text change reruns PASESR1 and reopens the panel, which is why the panel
    ''' is hidden only after it.
    ''' </summary>
    Private Sub gridsepat_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridsepat.CellClick
        Try
            Dim row As Integer
            With gridsepat
                .ReadOnly = True
                row = .CurrentCell.RowIndex
                paientid = CInt(.Rows(row).Cells(0).Value)
                txtsepat.Text = .Rows(row).Cells(1).Value.ToString
            End With
            panpat.Visible = False
            gridsepat.Visible = False
            picExit.Visible = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes the record grid with the current doctor and patient filters.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If cmbdoctor.SelectedIndex = 0 Then
        End If
        gridview()
    End Sub

    ''' <summary>
    ''' Fills gridPatPhoto with at most 10 Rxphotos rows, highest patientId first, joined to patient
    ''' and doctor names. The column indexes below follow the select list and are the ones
    ''' gridPatPhoto_CellClick reads.
    ''' </summary>
    Private Sub gridview()

        ' Index 0 of cmbsedoctor adds no doctor condition.
        If cmbsedoctor.SelectedIndex <> 0 Then
            If wCond = "" Then
                wCond = "Rxphotos.doctorid=" & GetItemData(cmbsedoctor, -1)
            Else
                wCond = wCond & " and Rxphotos.doctorid=" & GetItemData(cmbsedoctor, -1)
            End If
        End If

        ' Filters on paientid whenever this box has text, even if no row was picked; paientid is
        ' then whatever it holds, 0 after an emptied box.
        If txtsepat.Text <> "" Then
            If wCond = "" Then
                wCond = "Rxphotos.patientId=" & paientid
            Else
                wCond = wCond & " and Rxphotos.patientId=" & paientid
            End If
        End If

        State()
        ' Dropping the old tables makes Fill build a fresh Rxphotos table instead of merging into
        ' the last result.
        ds.Tables.Clear()
        If wCond <> "" Then
            cmd.CommandText = "SELECT Top 10 Rxphotos.patientId,PATIENT_DETAILS.patient_firstname+' '+PATIENT_DETAILS.patient_lastname as name, Rxphotos.Photo_dt, Rxphotos.Notes, Rxphotos.photopath, Rxphotos.photonum,Rxphotos.rxid,Rxphotos.doctorid,employees.emp_firstname + ' ' + employees.emp_lastname FROM (Rxphotos INNER JOIN PATIENT_DETAILS ON Rxphotos.patientId = PATIENT_DETAILS.patientId)INNER JOIN employees on Rxphotos.doctorid=employees.empId where (" & wCond & ") Order By Rxphotos.patientId DESC"
        Else
            cmd.CommandText = "SELECT Top 10 Rxphotos.patientId,PATIENT_DETAILS.patient_firstname+' '+PATIENT_DETAILS.patient_lastname as name, Rxphotos.Photo_dt, Rxphotos.Notes, Rxphotos.photopath, Rxphotos.photonum,Rxphotos.rxid,Rxphotos.doctorid,employees.emp_firstname + ' ' + employees.emp_lastname FROM (Rxphotos INNER JOIN PATIENT_DETAILS ON Rxphotos.patientId = PATIENT_DETAILS.patientId)INNER JOIN employees on Rxphotos.doctorid=employees.empId Order By Rxphotos.patientId DESC"
        End If


        ad.SelectCommand = cmd
        ad.Fill(ds, "Rxphotos")
        gridPatPhoto.DataSource = ds.Tables("Rxphotos")
        With gridPatPhoto
            .Columns(0).Visible = False
            .Columns(1).HeaderCell.Value = "Patient Name"
            .Columns(2).HeaderCell.Value = "Date"
            ' Column 8 is the unaliased doctor name expression from the select list.
            .Columns(8).HeaderCell.Value = "Doctor"
            .Columns(7).Visible = False
            .Columns(2).DefaultCellStyle.Format = DateFormate
            .Columns(3).HeaderCell.Value = "Notes"

            .Columns(4).Visible = False
            .Columns(5).Visible = False
            .Columns(6).Visible = False
        End With
        ' Emptied so the next call starts without these conditions.
        wCond = ""


    End Sub
    ''' <summary>
    ''' Replaces the current import. It resets the counter, thumbnails, list and path strings, then
    ''' lets the user pick several files. Each path is recorded in allPathPhot and imagecoll and
    ''' copied to SelectedDirectory when that folder exists. Display then shows the chosen files.
    ''' </summary>
    Private Sub cmdimport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdimport.Click
        If Not MoSch.Access_XRay Then
            If MsgBox("This Module is allowed only in a higher Version!, Would you like to upgrade your version now?!", vbInformation + MsgBoxStyle.YesNo, Clinic) = MsgBoxResult.Yes Then
                Try
                    Process.Start("http://www.vendorsite.example/HospitalGate/hospital-software.asp")
                Catch ex As Exception
                    MsgBox("Error in internet connection!", vbCritical, Clinic)
                End Try
                Exit Sub
            Else
                Exit Sub
            End If
        End If

        i = 0
        Limglst.Images.Clear()
        lvImgs.Items.Clear()
        tmpArrPhoto = ""
        allPathPhot = ""
        Dim lfdlg As New OpenFileDialog()


        lfdlg.Filter = _
      "Image Files (*.jpg;*.gif;*.bmp)|*.jpg;*.gif;*.bmp|" + _
      "All Files (*.*)|*.*"


        lfdlg.Multiselect = True
        lfdlg.Title = "Select Image Files"

        If lfdlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            For Each pathi As String In lfdlg.FileNames
                Dim imgName As String = ""
                imgName = pathi.Substring(pathi.LastIndexOf(IO.Path.DirectorySeparatorChar))

                If allPathPhot = "" Then
                    allPathPhot = pathi
                Else
                    allPathPhot = allPathPhot & "," & pathi
                End If

                If tmpArrPhoto <> "" Then
                    allPathPhot = tmpArrPhoto & "," & allPathPhot
                End If
                ' Reversing the split puts the file name first: "C:\Pics\a.jpg" gives "a.jpg" as
                ' tmparr(0). That name is both the imagecoll key and the copy's name.
                Dim tmparr() As String = Split(pathi, IO.Path.DirectorySeparatorChar)
                Array.Reverse(tmparr)
                Try
                    imagecoll.Add(pathi, tmparr(0), , )
                Catch

                End Try

                Try
                    If Directory.Exists(SelectedDirectory) Then
                        ' A failed copy, such as a name already present in SelectedDirectory, is
                        ' reported for that file and the loop goes on.
                        File.Copy(pathi, SelectedDirectory & "\" & tmparr(0))
                    End If
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical)
                End Try

            Next
            Display(lfdlg.FileNames)
        End If

    End Sub
    ''' <summary>
    ''' A zero width or height falls back to 100 by 90, and that size is written back to the shared
    ''' thmbNailWidth and thmbNailHeight. showimages fills Limglst first. Each file then gets a list
    ''' item showing its name, a newline and "W x H", with an index from GetIndexofImg. Unreadable
    ''' files get no item.
    ''' </summary>
    Public Sub Display(ByVal files() As String)
        Cursor.Current = Cursors.WaitCursor
        Dim pathi As String
        If thmbNailWidth <> 0 And thmbNailHeight <> 0 Then
            Limglst.ImageSize = New Size(thmbNailWidth, thmbNailHeight)
        Else
            thmbNailWidth = 100
            thmbNailHeight = 90
            Limglst.ImageSize = New Size(thmbNailWidth, thmbNailHeight)
        End If

        Limglst.ColorDepth = ColorDepth.Depth32Bit

        showimages(files)
        Try
            lvImgs.LargeImageList = Limglst
        Catch

        End Try


        For Each pathi In files

            Try
                ' The bitmap is opened only to read its size and is disposed straight after, so
                ' the image file is not kept open.
                Dim bmp As New Bitmap(pathi)
                Dim fInfo As New FileInfo(pathi)
                Dim chkbox As CheckBox
                chkbox = New CheckBox
                lvImgs.Items.Add(fInfo.Name & vbNewLine & bmp.Width & " x " & _
                bmp.Height, GetIndexofImg())

                bmp.Dispose()

            Catch ex As Exception

            End Try

        Next
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClearList.Click
        If cmbdoctor.SelectedIndex = 0 Then
        End If
        clearlist1()
    End Sub
    ''' <summary>
    ''' With items selected, it asks and removes only those. With none selected, it asks and clears
    ''' the whole import. Limglst keeps its thumbnails when single items go, so the remaining items'
    ''' image indexes still point at the right pictures.
    ''' </summary>
    Private Sub clearlist1()
        Dim lvItem As ListViewItem
        If lvImgs.Items.Count > 0 Then
            If lvImgs.SelectedItems.Count > 0 Then
                If MsgBox("Are you sure to Delete Selected Image(s) ?", MsgBoxStyle.YesNo, msgTitle) = MsgBoxResult.Yes Then
                    ' Each removed item's path is taken out of allPathPhot, so Save does not
                    ' copy it.
                    For Each lvItem In lvImgs.SelectedItems
                        lvImgs.Items.Remove(lvItem)
                        ' Example: allPathPhot "C:\a\x.jpg,C:\b\y.jpg" and an item reading
                        ' "y.jpg", newline, "640 x 480". The name "y.jpg" is taken, entries ending
                        ' in "\y.jpg" are dropped, and "C:\a\x.jpg" is left.
                        allPathPhot = Join(Array.FindAll(Split(allPathPhot, ","), Function(f) Not f.EndsWith(IO.Path.DirectorySeparatorChar & Split(lvItem.Text, vbNewLine)(0))), ",")
                    Next
                End If
            Else
                If MsgBox("Are you sure to Delete all Images ?", MsgBoxStyle.YesNo, msgTitle) = MsgBoxResult.Yes Then
                    ClearList()
                    tmpArrPhoto = ""
                    allPathPhot = ""
                End If
            End If
        End If
        ' Edit stays off once nothing is left to save.
        If lvImgs.Items.Count = 0 Then cmdEdit.Enabled = False
    End Sub


    ''' <summary>
    ''' Renames the doctor's folder under pathpat\CGPhoto by appending Ext, first storing an encoded
    ''' key and value with SaveSetting (app "Folder", section "Lock") that decrypt checks before
    ''' renaming it back. encryption reports through the shared globalfinal, so globalfinal is
    ''' emptied before each call and read right after it. Any error leaves the folder as it was,
    ''' with nothing reported.
    ''' </summary>
    Private Sub encryptFolder()
        Dim folderPassword As Object
        Dim userPas As Object
        Dim cc As Object
        Try
            Path = pathpat & "CGPhoto\" & "'" & GetItemData(cmbdoctor, -1) & "'"
            Data = "CGPhoto\" & "'" & GetItemData(cmbdoctor, -1) & "'"
            Fil = pathpat
            ' The rename is skipped when Path or Data equals either of the names tested here,
            ' compared without regard to case.
            If (UCase(Path) <> UCase("C:\WINNT")) And (UCase(Data) <> UCase("desktop")) Then

                folderPassword = Path & Ext
                userPas = "1"
                globalfinal = ""
                encryption(userPas)
                userPas = globalfinal
                globalfinal = ""
                encryption(folderPassword)
                cc = globalfinal
                ' The registry key is the encoded full folder name including Ext, the same name
                ' decrypt encodes to look it up.
                SaveSetting("Folder", "Lock", cc, userPas)
                FileName = Fil + Data + Ext
                Rename(Fil + Data, FileName)

            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reverses encryptFolder. It encodes the suffixed folder path and the user value the same way,
    ''' reads the stored value under that key, and renames the folder back only when the two match.
    ''' Any error is swallowed.
    ''' </summary>
    Private Sub decrypt()
        Try
            Path = pathpat & "CGPhoto\" & "'" & GetItemData(cmbdoctor, -1) & "'" & Ext
            Data = "CGPhoto\" & "'" & GetItemData(cmbdoctor, -1) & "'"
            Fil = pathpat
            FileName = Fil + Data

            unsecfilepath = Path
            unsecpass = "1"
            globalfinal = ""
            encryption(unsecfilepath)
            unsecfilepath = globalfinal
            globalfinal = ""
            encryption(unsecpass)
            unsecpass = globalfinal
            unsecget = GetSetting("Folder", "Lock", unsecfilepath, "")
            If unsecget = unsecpass Then
                Rename(Path, FileName)
                ' After a successful rename, Path is set to pathpat.
                Path = Fil
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub frmnewPatPhoto_MaximumSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MaximumSizeChanged
        If cmbdoctor.SelectedIndex = 0 Then
        End If
    End Sub

    ''' <summary>
    ''' Performs the same check and rename back as decrypt, but for a folder named by the quoted
    ''' doctor id directly under pathpat, without the CGPhoto level.
    ''' </summary>
    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Path = pathpat & "'" & GetItemData(cmbdoctor, -1) & "'" & Ext
            Data = "'" & GetItemData(cmbdoctor, -1) & "'"
            Fil = pathpat
            FileName = Fil + Data

            unsecfilepath = Path
            unsecpass = "1"
            globalfinal = ""
            encryption(unsecfilepath)
            unsecfilepath = globalfinal
            globalfinal = ""
            encryption(unsecpass)
            unsecpass = globalfinal
            unsecget = GetSetting("Folder", "Lock", unsecfilepath, "")
            If unsecget = unsecpass Then
                Rename(Path, FileName)
                Path = Fil
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub frmnewPatPhoto_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If cmbdoctor.SelectedIndex = 0 Then
        End If
    End Sub

    Private Sub picExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picExit.Click
        panpat.Visible = False
        picExit.Visible = False
        gridsepat.Visible = False
    End Sub

    ''' <summary>
    ''' Runs TextValidation and the same module check as Save before calling edit. cmdEdit reaches
    ''' edit without TextValidation.
    ''' </summary>
    Private Sub Button3_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdedit2.Click
        Dim u As Boolean = True

        u = TextValidation(Me)
        If u = False Then Exit Sub

        If Not MoSch.Access_XRay Then
            If MsgBox("This Module is allowed only in a higher Version!, Would you like to upgrade your version now?!", vbInformation + MsgBoxStyle.YesNo, Clinic) = MsgBoxResult.Yes Then
                Try
                    If MoSch.MyNameIs = MoSch.MyName.Hospital Then
                        Process.Start("http://www.vendorsite.example/HospitalGate/hospital-software.asp")
                    Else
                        Process.Start("http://www.vendorsite.example/Clinicgate/Medical_Billing_Software_Clinicg08.asp")
                    End If
                Catch ex As Exception
                    MsgBox("Error in internet connection!", vbCritical, Clinic)
                End Try
                Exit Sub
            Else
                Exit Sub
            End If
        End If


        edit()
    End Sub

    ''' <summary>
    ''' Choosing index 1 closes the other forms through closeallButNotThis and opens frmDoctorStuff
    ''' inside Main.
    ''' </summary>
    Private Sub cmbdoctor_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbdoctor.SelectedIndexChanged
        If cmbdoctor.SelectedIndex = 1 Then
            Frm_Enum = FormName.newpatphoto
            closeallButNotThis(Me, Frm_Enum, True)
            frmDoctorStuff.MdiParent = Main
            frmDoctorStuff.Show()

        End If
    End Sub

    Private Sub txtPatient_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPatient.TextChanged
        ' PASESR runs first, so an emptied box has already zeroed patientid when LoadCombo filters
        ' on it.
        PASESR()
        ' Save, Edit, Delete and View find the patient's folder through cmbPatient.
        LoadCombo(cmbPatient, "PATIENT_DETAILS", "select patientId as code,patient_firstname+' '+patient_lastname as name from PATIENT_DETAILS where patientId=" & patientid, "-Select-", patientid)
    End Sub

    ''' <summary>
    ''' Runs the upper patient search, as PASESR1 does, but over txtPatient into gridResult, with
    ''' cmbpn and cmbrec as filters. An empty box zeroes patientid and returns before anything is
    ''' shown. Label29, shown with the grid, is what closes it.
    ''' </summary>
    Private Sub PASESR()
        Dim FergP As Boolean = False
        Try
            If Trim(txtPatient.Text) = "" Then
                patientid = 0

                Exit Sub
            Else
                FergP = IsNumeric(Trim(txtPatient.Text))
                gridResult.DataSource = PatientSearch(FergP, cmbpn.SelectedIndex, cmbrec.SelectedIndex, Trim(txtPatient.Text))
                With gridResult
                    .Columns(0).Visible = False
                    .Columns(1).HeaderCell.Value = "Patient Name"
                    .Columns(2).HeaderCell.Value = "Mobile"
                    .Columns(3).HeaderCell.Value = "File#"
                    .Columns(4).Visible = False
                    .Columns(5).Visible = False
                End With
            End If
        Catch ex As Exception
        End Try

        gridResult.Visible = True
        pPoss.Visible = True
        Label29.Visible = True
    End Sub

    ''' <summary>
    ''' Works as subGridResult but over txtPatient. Its name branch also matches first, middle and
    ''' last name joined with spaces.
    ''' </summary>
    Private Sub subGridResult1(ByVal N As Boolean)
        Dim cond As String = ""
        If N = True Then
            If Trim(txtPatient.Text) <> "" Then

                If cond = "" Then
                    cond = "(PATIENT_DETAILS.patient_regno like ? or patient_Details.patient_mobile like ?)"
                Else
                    cond = " and (PATIENT_DETAILS.patient_regno like ? or patient_Details.patient_mobile like ?) "
                End If
            End If
        Else
            If Trim(txtPatient.Text) <> "" Then


                If cond = "" Then
                    cond = "(Patient_Details.patient_firstname+' '+Patient_Details.patient_mi+' '+Patient_Details.patient_lastname like ? or patient_Details.patient_lastname like ?) or Patient_Details.patient_firstname+' '+ patient_Details.patient_lastname like ? "
                Else
                    cond = " and (Patient_Details.patient_firstname+' '+Patient_Details.patient_mi+' '+Patient_Details.patient_lastname like ? or patient_Details.patient_lastname like ?) or Patient_Details.patient_firstname+' '+ patient_Details.patient_lastname like ? "
                End If
            End If
        End If

        State()
        ds.Tables.Clear()
        Sql = "Select Patient_Details.patientId,Patient_Details.patient_firstname+' '+Patient_Details.patient_lastname as PatientNameo,Patient_Details.patient_mobile,Patient_Details.patient_regno,Patient_Details.patient_firstname,Patient_Details.patient_lastname from Patient_Details Left OUter Join Titles on Patient_Details.patient_title = Titles.TitleId"
        If cond <> "" Then
            Sql = Sql & " where (" & cond & ") ORDER BY PATIENT_DETAILS.patient_regno"
        Else
            Sql = Sql & " ORDER BY Patient_Details.patient_regno Desc"
        End If

        cmd.CommandText = Sql
        cmd.Parameters.Clear()
        For k As Integer = 1 To Split(cond, "?").Length - 1
            cmd.Parameters.AddWithValue("?", Trim(txtPatient.Text) & "%")
        Next
        ad.SelectCommand = cmd
        ad.Fill(ds, "PATIENT_DETAILS")
        cmd.Parameters.Clear()
        gridResult.DataSource = ds.Tables("PATIENT_DETAILS")
        With gridResult
            .Columns(0).Visible = False
            .Columns(1).HeaderCell.Value = "Patient Name"
            .Columns(2).HeaderCell.Value = "Mobile"
            .Columns(3).HeaderCell.Value = "File#"
            .Columns(4).Visible = False
            .Columns(5).Visible = False
        End With
    End Sub

    ''' <summary>
    ''' patientid is set before txtPatient.Text, because that text change reruns PASESR and reloads
    ''' cmbPatient for the new id. pPoss is hidden afterwards.
    ''' </summary>
    Private Sub gridResult_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridResult.CellClick
        Try
            Dim row As Integer

            With gridResult
                .ReadOnly = True
                row = .CurrentCell.RowIndex
                patientid = CInt(.Rows(row).Cells(0).Value)
                txtPatient.Text = .Rows(row).Cells(1).Value.ToString
            End With
            pPoss.Visible = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Closes the upper search results without changing patientid.
    ''' </summary>
    Private Sub Label29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label29.Click
        Label29.Visible = False
        gridResult.Visible = False
        pPoss.Visible = False
    End Sub

    ''' <summary>
    ''' Changing either upper filter combo reruns the search with the text already typed.
    ''' </summary>
    Private Sub cmbpn_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbpn.SelectedIndexChanged
        PASESR()
    End Sub

    Private Sub cmbrec_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbrec.SelectedIndexChanged
        PASESR()
    End Sub

    ''' <summary>
    ''' Changing either lower filter combo reruns the lower search; the record grid only refreshes
    ''' through its own triggers.
    ''' </summary>
    Private Sub cmbSepn_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSepn.SelectedIndexChanged
        PASESR1()
    End Sub

    Private Sub cmbSerec_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSerec.SelectedIndexChanged
        PASESR1()
    End Sub
End Class
