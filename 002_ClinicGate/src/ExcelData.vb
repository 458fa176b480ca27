' Loads the first five columns of a workbook's "Patient Details" sheet into a grid and inserts the
' grid's rows as patient records. Loading happens when the form opens, using the default workbook
' under the application's Database folder, and again whenever a file is picked. The transfer
' button walks the grid rows, builds one INSERT per row and runs it through the shared cmd object.
' The form closes after a transfer only when every attempted insert succeeded.
Imports System.Data.OleDb
Imports System.ComponentModel
Public Class ExcelData

    Private Sub cmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse.Click
        sfdBackup.ShowDialog()

        ' The picked path is imported at once, so a failed load clears the grid and shows the
        ' error.
        TextBox1.Text = sfdBackup.FileName
        Me.ImportAttendence(TextBox1.Text, Me.DataGridView1)
    End Sub

    Private Sub cmdCreateBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCreateBackup.Click
        If Transferdata(Me.DataGridView1) = True Then
            MsgBox("Transfer Complete", , Clinic)
            Me.Close()
            Exit Sub
        End If
    End Sub

    Private Sub ExcelData_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MdiParent = Main
        Me.Top = 0
        Me.Left = 0
        TextBox1.Text = AppDomain.CurrentDomain.BaseDirectory & "Database\" & "HospitalGate.xls"
        Me.ImportAttendence(TextBox1.Text, Me.DataGridView1)
    End Sub

    Private Sub Timer1_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Disposed

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

    End Sub

    Private Sub sfdBackup_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles sfdBackup.FileOk


    End Sub

    ''' <summary>
    ''' Hiding rather than closing keeps the form instance and its loaded grid.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Opens the default workbook with whatever program the shell associates with it, and does
    ''' nothing if the file is absent.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If IO.File.Exists(AppDomain.CurrentDomain.BaseDirectory & "Database\" & "HospitalGate.xls") Then
            System.Diagnostics.Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Database\" & "HospitalGate.xls")
        Else
            Exit Sub
        End If
    End Sub

    Public Function ImportAttendence(ByVal PrmPathExcelFile As String, ByVal DataGrid1 As DataGridView)

        ' Any failure, such as a missing file or sheet, clears the grid and shows a message.
        Try
            Dim cn As OleDbConnection
            Try
                ' Jet with Excel 8.0 is tried first for .xls files; if that throws, the ACE
                ' provider is built but not opened here.
                cn = New OleDbConnection("provider=Microsoft.Jet.OLEDB.4.0; data source='" & PrmPathExcelFile & " '; Extended Properties=Excel 8.0;")
                cn.Open()
            Catch ex As Exception

                ' Used only when constructing or opening the Jet connection throws.
                cn = New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source='" & PrmPathExcelFile & " ';Extended Properties=Excel 12.0;")
            End Try

            ' The adapter's Fill opens a closed connection itself, which is how the ACE connection
            ' gets opened.
            Dim adp As New OleDbDataAdapter("select f1,f2,f3,f4,f5 from [Patient Details$]", cn)

            ' Renames the adapter's default result table, so ds.Tables(0) is named Attendence.
            adp.TableMappings.Add("Table", "Attendence")
            Dim ds As New DataSet
            adp.Fill(ds)
            DataGrid1.DataSource = ds.Tables(0)

            cn.Close()
        Catch ex As Exception
            DataGrid1.DataSource = Nothing
            MsgBox(ex.Message, , Clinic)
        End Try
    End Function

    Private Function Transferdata(ByVal grid As DataGridView) As Boolean

        Try

            With grid
                ' An exception outside the inner Try ends the whole loop and returns False, while
                ' rows already inserted stay in the table.
                Dim GenNo As Object, Title As Object, FName As Object, LName As Object, Mobile As Object, SexCode As Object, I As Integer, Failed As Boolean = False
                ProgressBar1.Value = 1
                For I = 0 To grid.Rows.Count - 1
                    If .Rows(I).IsNewRow Then GoTo NextRecord
                    ' The number is requested before any skip check runs.
                    GenNo = Gfn_GenerateFileNo("patient_details", "patient_regno", FileNoType.FileNoAuto, "ER")
                    Title = IIf(IsDBNull(.Rows(I).Cells(0).Value.ToString()) = True, "1", .Rows(I).Cells(0).Value.ToString())
                    If Title = "" Then Title = "1"
                    FName = .Rows(I).Cells(1).Value.ToString()
                    If FName = "" Then GoTo NextRecord
                    LName = IIf(IsDBNull(.Rows(I).Cells(2).Value.ToString()) = True, "-", .Rows(I).Cells(2).Value.ToString())
                    If LName = "" Then LName = "-"
                    SexCode = IIf(IsDBNull(.Rows(I).Cells(3).Value) = True, 1, .Rows(I).Cells(3).Value)

                    Mobile = IIf(IsDBNull(.Rows(I).Cells(4).Value.ToString()) = True, "1", .Rows(I).Cells(4).Value.ToString())
                    ' Drops the sheet's own header row by matching the label text, spelling
                    ' included.
                    If Title = "Title" Or FName = "Frist Name" Or LName = "Last Name" Or Mobile = "Mobile" Then GoTo NextRecord
                    State()

                    ' A failed insert skips only that row; the loop carries on and the function
                    ' then returns False.
                    Try
                        Dim TitleNo As Long, SexNo As Long
                        ' Title and sex must be whole numbers; for example a title cell "2" gives
                        ' 2, but "Mr" makes the row skip silently without setting Failed.
                        If Not Long.TryParse(Convert.ToString(Title), TitleNo) OrElse Not Long.TryParse(Convert.ToString(SexCode), SexNo) Then GoTo NextRecord
                        ' Single quotes in text values are doubled; disease is fixed at 28 and
                        ' doctor at 1, and the entry date uses the #MM/dd/yyyy# date-literal form
                        ' with the invariant culture.
                        Sql = "insert into PATIENT_DETAILS(patient_regno,patient_title,patient_firstname,patient_lastname,patient_sex,patient_mobile,patient_disease,patient_entrydate,patient_doctor)" _
                            & "values ('" & Replace(Convert.ToString(GenNo), "'", "''") & "' , " & "" & TitleNo.ToString(Globalization.CultureInfo.InvariantCulture) & "," _
                            & "'" & Replace(FName, "'", "''") & "'," & "'" & Replace(LName, "'", "''") & "'," & SexNo.ToString(Globalization.CultureInfo.InvariantCulture) & "," & "'" & Replace(Mobile, "'", "''") & "'," _
                            & "28," & " # " & Now.ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture) & " # ,1)"
                        cmd.CommandText = Sql
                        cmd.ExecuteNonQuery()
                    Catch ex As Exception
                        Failed = True
                    End Try

NextRecord:
                Next
                grid = Nothing
                ' The bar jumps from 1 straight to 100, with no per-row progress.
                ProgressBar1.Value = 100
                If Failed Then
                    MsgBox("Some rows could not be transferred.", , Clinic)
                    Return False
                End If

            End With
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
