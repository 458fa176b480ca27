Module Doctors_Ava
    Public allEmp As String = ""
    Public PublicTax1 As Double
    Public PublicTax2 As Double
    Public PublicAlais1 As String
    Public PublicAlais12 As String
    Public PublicTaxType As Byte
    Public INVOICE_ID As Integer

    ''' <summary>
    ''' Builds allEmp, a comma list of doctors not off today. The application closes if none remain.
    ''' </summary>
    Public Sub AvailableDoc()
        Try
            Dim working_day As Integer = Now.DayOfWeek
            ' This maps DayOfWeek onto the stored numbering, where Saturday is 0, Sunday is 1, and
            ' so on to Friday, which is 6. For example, Monday (1) becomes 2.
            If working_day = 6 Then
                working_day = 0
            Else
                working_day = working_day + 1 ' add 'cause the database start from 1
            End If
            Dim allEmpAvalible As String = ""
            State()
            ' All_Doctors is placed inside IN (...), so it must be a comma-separated id list.
            RMadule.Sql = "Select empid,emp_dayoff from employees where empid in (" & All_Doctors & ") "
            cmd.CommandText = RMadule.Sql
            Dr = cmd.ExecuteReader
            If Dr.HasRows Then
                Do While Dr.Read()
                    Dim empid As Integer = Dr("empId")
                    Dim emp_dayoff As String
                    Try
                        ' A NULL emp_dayoff fails the String conversion. It then counts as no day
                        ' off.
                        emp_dayoff = Dr("emp_dayoff")
                    Catch myex As Exception
                        emp_dayoff = ""
                    End Try
                    Dim test As Boolean = False
                    If emp_dayoff.Equals("") Then
                        allEmpAvalible = allEmpAvalible & "," & empid
                    Else
                        ' emp_dayoff lists off days separated by "|". For example, "0|6" means off
                        ' on Saturday and Friday.
                        For Each mystr As String In emp_dayoff.Split("|"c)
                            If mystr.Equals("" & working_day) Then
                                test = True
                                Exit For
                            End If
                        Next
                        If Not test Then
                            allEmpAvalible = allEmpAvalible & "," & empid
                        End If
                    End If
                Loop
                ' This drops the leading comma, turning ",3,8" into "3,8". When nobody is
                ' available the string is empty, so allEmp becomes empty and the exit happens
                ' just below.
                allEmp = If(allEmpAvalible = "", "", allEmpAvalible.Substring(1, allEmpAvalible.Length - 1))
                If allEmp = "" Then
                    MsgBox("All Staff is day off today, Application will exit now!", MsgBoxStyle.Information, Clinic)
                    Application.Exit()
                End If
            End If
            Dr.Close()
        Catch myex As Exception
            ' This runs for any query or read error. It reports the error, and closes the
            ' application while allEmp is still empty.
            If Dr IsNot Nothing AndAlso Not Dr.IsClosed Then Dr.Close()
            MsgBox(myex.Message, MsgBoxStyle.Critical, Clinic)
            If allEmp = "" Then
                Application.Exit()
            End If
        End Try
    End Sub
End Module
