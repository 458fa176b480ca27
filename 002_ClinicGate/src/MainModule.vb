Imports System.Data.Common
Imports System.Text.RegularExpressions

''' <summary>
''' The shared connection and command every form uses, and the helpers the forms call.
''' </summary>
Module MainModule
    Public cn As New OleDbConnection
    Public cmd As New OleDb.OleDbCommand
    Public Dr As DbDataReader = New DataTable().CreateDataReader()
    Public ad As New OleDb.OleDbDataAdapter
    Public ds As New DataSet
    Public Clinic As String = "HospitalGate"
    Public All_Doctors As String = ""
    ''' <summary>The kind of staff the specialty and department lists hold.</summary>
    Public SType As Integer = 1

    ''' <summary>Makes the database from Database\HOSPITAL08.sql when its file is missing.</summary>
    Public Sub OpenDatabase()
        Dim file As String = IO.Path.Combine(appPath, "Database", "HOSPITAL08.mdb")
        If IO.File.Exists(file) Then Exit Sub
        cn.Close()
        Dim script As String = IO.File.ReadAllText(IO.Path.Combine(appPath, "Database", "HOSPITAL08.sql"))
        State()
        For Each statement As String In script.Split(New String() {";" & vbLf, ";" & vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
            Dim lines = statement.Split(New Char() {ChrW(10)}).Where(Function(l) Not l.TrimStart().StartsWith("--"))
            If String.Join("", lines).Trim() = "" Then Continue For
            cmd.CommandText = String.Join(vbLf, lines)
            cmd.ExecuteNonQuery()
        Next
    End Sub

    ''' <summary>The start, before Main shows: makes the database if it is missing, loads All_Doctors and
    ''' the doctors on duty. False when nobody is on duty, and the program then ends.</summary>
    Public Function StartUp() As Boolean
        OpenDatabase()
        State()
        cmd.CommandText = "select All_Doctors from Rights where rightsId = 47"
        All_Doctors = cmd.ExecuteScalar().ToString()
        Doctors_Ava.AvailableDoc()
        ' With no login screen, the user is the first doctor on duty.
        EmpId = Val(Doctors_Ava.allEmp.Split(","c)(0))
        Return Doctors_Ava.allEmp <> ""
    End Function

    ''' <summary>Opens the shared connection if it is closed and binds cmd to it.</summary>
    Public Sub State()
        If cn.State <> ConnectionState.Open Then
            cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & appPath & "Database\HOSPITAL08.mdb"
            cn.Open()
        End If
        cmd.Connection = cn
    End Sub

    ''' <summary>Binds a command and an adapter to the shared connection.</summary>
    Public Sub Connect(ByVal command As OleDbCommand, ByVal adapter As OleDbDataAdapter, ByVal dt As DataTable, ByVal strTable As String)
        State()
        command.Connection = cn
        adapter.SelectCommand = command
    End Sub

    ''' <summary>How a file number is made: not at all, typed by the user, or counted up.</summary>
    Public Enum FileNoType
        FileNoNone
        FileNoManual
        FileNoAuto
    End Enum

    Public Gd_Patient_File_No As FileNoType
    Public Gs_Patient_File_Prefix As String = ""
    Public setup_menu_file_no As FileNoType
    Public setup_menu_file_prefix As String = ""
    ''' <summary>How the charges print is grouped: 0 none, 1 to 4 the Group By choices.</summary>
    Public grtype As Integer
    ''' <summary>True while the program itself writes into a checked text box.</summary>
    Public iPut As Boolean
    Public CrptDateFrom As Date
    Public CrptDateTo As Date
    Public CrptDoctor As String = ""
    Public SumDailyTotal As Double
    Public SumDilyDiscount As Double
    Public PP_Name As String = ""
    Public SelectedDirectory As String = ""
    Public thmbNailWidth As Integer
    Public thmbNailHeight As Integer
    Public globalfinal As String = ""

    ''' <summary>Turns Save, Edit and Delete on, as every user holds every right here. Callers then
    ''' turn off what their state does not allow.</summary>
    Public Sub FormValidate(ByVal frm As Control)
        For Each c As Control In frm.Controls
            Select Case c.Name.ToLower()
                Case "cmdsave", "cmdedit", "cmddelete"
                    c.Enabled = True
            End Select
            FormValidate(c)
        Next
    End Sub

    ''' <summary>False when a shown text box holds a quote, which the SQL built from it cannot take.</summary>
    Public Function TextValidation(ByVal frm As Control) As Boolean
        For Each c As Control In frm.Controls
            If TypeOf c Is TextBox AndAlso c.Visible AndAlso c.Text.Contains("'") Then
                MsgBox("The character ' is not allowed here.", MsgBoxStyle.Exclamation, Clinic)
                Return False
            End If
            If Not TextValidation(c) Then Return False
        Next
        Return True
    End Function

    ''' <summary>Shows a date picker in the program's date format.</summary>
    Public Sub ApplyFormat(ByVal dtp As DateTimePicker)
        dtp.Format = DateTimePickerFormat.Custom
        dtp.CustomFormat = IIf(DateFormate = "", LocalFormat, DateFormate)
    End Sub

    Public Sub CL_DateFormat(ByVal dtp As DateTimePicker)
        ApplyFormat(dtp)
    End Sub

    ''' <summary>Selects the first item whose ItemData is value.</summary>
    Public Sub SelectCombo(ByVal cmb As ComboBox, ByVal value As Double, Optional ByVal text As String = "")
        For i As Integer = 0 To cmb.Items.Count - 1
            If GetItemData(cmb, i) = value Then
                cmb.SelectedIndex = i
                Exit Sub
            End If
        Next
    End Sub

    Public Function upper(ByVal text As String) As String
        Return UCase(text)
    End Function

    ''' <summary>Closes an open report window, so that the next frmReport or frmphotoreport Show builds its report again.</summary>
    Public Sub ReportState()
        If My.Application.OpenForms.OfType(Of frmReport)().Any() Then frmReport.Close()
        If My.Application.OpenForms.OfType(Of frmphotoreport)().Any() Then frmphotoreport.Close()
    End Sub

    ''' <summary>Closes every other screen of Main but frm. opened tells the screen that frm opens
    ''' next to refresh frm's lists when it closes.</summary>
    Public Sub closeallButNotThis(ByVal frm As Form, ByVal caller As FormName, ByVal opened As Boolean)
        For Each child As Form In Main.MdiChildren
            If child IsNot frm Then child.Close()
        Next
        frmOpen = opened
    End Sub

    ''' <summary>The common setup of a screen as it opens: at the top left of Main.</summary>
    Public Sub frmLoad(ByVal frm As Form)
        frm.Location = New Point(0, 0)
    End Sub

    ''' <summary>Brings every screen inside Main back to its normal size.</summary>
    Public Sub Normalizeall()
        For Each f As Form In Main.MdiChildren
            f.WindowState = FormWindowState.Normal
        Next
    End Sub

    ''' <summary>A stable encoding of text, left in globalfinal.</summary>
    Public Sub encryption(ByVal text As String)
        Using sha As Security.Cryptography.SHA256 = Security.Cryptography.SHA256.Create()
            globalfinal = BitConverter.ToString(sha.ComputeHash(System.Text.Encoding.UTF8.GetBytes(text))).Replace("-", "")
        End Using
    End Sub

    ''' <summary>Patients whose file number or mobile (numeric), or file number or first or last name
    ''' (nameField 0 or 1) starts with text; records 0 is all, then 10, 20, 100, 500. Columns: id, name,
    ''' mobile, file number, first name, last name.</summary>
    Public Function PatientSearch(ByVal numeric As Boolean, ByVal nameField As Integer, ByVal records As Integer, ByVal text As String) As DataTable
        Dim top As String = ""
        Dim counts() As Integer = {0, 10, 20, 100, 500}
        If records > 0 AndAlso records < counts.Length Then top = "TOP " & counts(records) & " "
        Dim where As String = "patient_firstname like ? or patient_regno like ?"
        If numeric Then
            where = "patient_regno like ? or patient_mobile like ?"
        ElseIf nameField = 1 Then
            where = "patient_lastname like ? or patient_regno like ?"
        End If
        Dim search As New OleDb.OleDbCommand
        Dim adapter As New OleDb.OleDbDataAdapter
        Dim dt As New DataTable
        Connect(search, adapter, dt, "PATIENT_DETAILS")
        search.CommandText = "select " & top & "patientId, patient_firstname+' '+patient_lastname as PatientName, patient_mobile, patient_regno, patient_firstname, patient_lastname from PATIENT_DETAILS where " & where & " order by patient_regno"
        search.Parameters.AddWithValue("@text", text & "%")
        search.Parameters.AddWithValue("@text", text & "%")
        adapter.Fill(dt)
        Return dt
    End Function

    ''' <summary>The next file number of strTable.strColumn: prefix and one more than the highest
    ''' number after the prefix. Nothing is proposed unless the numbers are counted up.</summary>
    Public Function Gfn_GenerateFileNo(ByVal strTable As String, ByVal strColumn As String, ByVal kind As FileNoType, ByVal prefix As String) As String
        If kind <> FileNoType.FileNoAuto Then Return ""
        Dim last As Long = 0
        Dim numbers As New OleDb.OleDbCommand
        State()
        numbers.Connection = cn
        numbers.CommandText = "select " & strColumn & " from " & strTable & " where " & strColumn & " like ?"
        numbers.Parameters.AddWithValue("@prefix", prefix & "%")
        Dim reader As DbDataReader = numbers.ExecuteReader()
        Do While reader.Read()
            Dim n As Long
            If Long.TryParse(Mid(CStr(reader(0)), Len(prefix) + 1), n) AndAlso n > last Then last = n
        Loop
        reader.Close()
        Return prefix & (last + 1)
    End Function

    ''' <summary>Keeps the longest start of text that is a number.</summary>
    Public Function checkDouble(ByVal text As String) As String
        Dim d As Double
        Do While text <> "" AndAlso Not Double.TryParse(text, Globalization.NumberStyles.AllowDecimalPoint, Globalization.CultureInfo.CurrentCulture, d)
            text = text.Substring(0, text.Length - 1)
        Loop
        Return text
    End Function

    ''' <summary>Keeps in a text box only what its kind takes, at most maxLength characters: kind 0
    ''' letters and digits, kind 1 anything but quotes.</summary>
    Public Sub checkChars(ByVal box As Object, ByVal kind As Integer, ByVal maxLength As Integer)
        Dim text As String = box.Text
        Dim kept As String = ""
        For Each ch As Char In text
            If (kind = 0 AndAlso Char.IsLetterOrDigit(ch)) OrElse (kind <> 0 AndAlso ch <> "'"c AndAlso ch <> """"c) Then kept &= ch
        Next
        If kept.Length > maxLength Then kept = kept.Substring(0, maxLength)
        If kept <> text Then
            iPut = True
            box.Text = kept
            box.SelectionStart = kept.Length
            iPut = False
        End If
    End Sub

    Public Function ChkValidEmail(ByVal email As String) As Boolean
        Return Regex.IsMatch(Trim(email), "^[^@\s]+@[^@\s]+\.[^@\s]+$")
    End Function
End Module

''' <summary>The images the photo screen shows and prints.</summary>
Public Module MDL
    Public pimg As Image
    Public img As Image
    Public imgX As Integer
    Public imgY As Integer
    Public imgPath4mlvimgs As String = ""
End Module

''' <summary>A combo or list item: the text it shows and the id behind it.</summary>
Public Class MyList
    Public Property Text As String
    Public Property ItemData As Double

    Public Sub New(ByVal text As String, ByVal itemData As Double)
        Me.Text = text
        Me.ItemData = itemData
    End Sub

    Public Overrides Function ToString() As String
        Return Text
    End Function
End Class
