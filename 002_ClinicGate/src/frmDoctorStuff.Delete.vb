Partial Public Class frmDoctorStuff
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the break-time lists with "-Select-" and every appointment slot, as HH:mm, from the
    ''' start time up to the closing time. A slot is as long as the appointment length chosen,
    ''' or 30 minutes when none is.
    ''' </summary>
    Private Sub LoadTime()
        Dim slot As Integer = Val(cmbAppontment.Text)
        If slot <= 0 Then slot = 30
        Dim fromText As String = CmbFrom.Text, toText As String = CmbTo.Text
        CmbFrom.Items.Clear()
        CmbTo.Items.Clear()
        CmbFrom.Items.Add("-Select-")
        CmbTo.Items.Add("-Select-")
        Dim t As Date = Today.Add(dtpStartTime.Value.TimeOfDay)
        Dim closing As Date = Today.Add(dtpClosingTime.Value.TimeOfDay)
        Do While t <= closing
            CmbFrom.Items.Add(Format(t, "HH:mm"))
            CmbTo.Items.Add(Format(t, "HH:mm"))
            t = t.AddMinutes(slot)
        Loop
        CmbFrom.SelectedIndex = Math.Max(0, CmbFrom.Items.IndexOf(fromText))
        CmbTo.SelectedIndex = Math.Max(0, CmbTo.Items.IndexOf(toText))
    End Sub

    ''' <summary>
    ''' Deletes the picked employee with the locations given to them, and takes them out of the
    ''' staff lists.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        If empID = 0 Then Exit Sub
        If MsgBox(msgDeleteCo, MsgBoxStyle.YesNo, msgTitle) <> MsgBoxResult.Yes Then Exit Sub
        State()
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("?", empID)
        cmd.CommandText = "delete from Administration where Employe_Id=?"
        cmd.ExecuteNonQuery()
        cmd.CommandText = "delete from EMPLOYEES where empId=?"
        cmd.ExecuteNonQuery()
        cmd.Parameters.Clear()
        Dim others = Function(list As String) String.Join(",", list.Split(","c).Where(Function(id) Trim(id) <> CStr(empID)))
        All_Doctors = others(All_Doctors)
        Doctors_Ava.allEmp = others(Doctors_Ava.allEmp)
        cmd.CommandText = "update Rights set All_Doctors=? where rightsId = 47"
        cmd.Parameters.AddWithValue("?", All_Doctors)
        cmd.ExecuteNonQuery()
        cmd.Parameters.Clear()
        MsgBox(msgDeleted, MsgBoxStyle.OkOnly, msgTitle)
        empID = 0
        clearMe()
        subGridView()
    End Sub

    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        subGridView()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ReportState()
        subGridView()
        Gd_Report = ReportsType.DoctorStuff
        frmReport.Show()
    End Sub
End Class
