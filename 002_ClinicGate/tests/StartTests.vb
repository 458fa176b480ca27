''' <summary>
''' Checks what StartUp does when Main starts on a new database. It builds the database file, finds
''' the staff on duty and lists the menu screens. When every employee has today off, StartUp refuses
''' to start, leaves allEmp empty and shows its exit message.
''' </summary>
<Collection("Program")>
Public Class StartTests
    <Fact>
    Sub Main_builds_the_database_and_lists_every_screen()
        Dim main = Start()
        Assert.True(IO.File.Exists(IO.Path.Combine(appPath, "Database", "HOSPITAL08.mdb")))
        ' "1" is the one employee StartUp finds on duty.
        Assert.Equal("1", All_Doctors)
        Assert.Equal("1", Doctors_Ava.allEmp)
        Dim entries = main.MenuStrip1.Items.Cast(Of ToolStripItem).Select(Function(i) i.Text.Replace("&&", "&")).ToList()
        Assert.Contains("Ethnic Groups", entries)
        Assert.Contains("Vaccinations", entries)
        ' A normal start raises no message box.
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Sub The_start_ends_with_its_message_when_nobody_is_on_duty()
        Start()
        ' Day-off numbers run one ahead of DayOfWeek. Saturday (6) becomes 0, and Sunday (0)
        ' becomes 1.
        Dim today As Integer = (Now.DayOfWeek + 1) Mod 7
        State()
        cmd.CommandText = "update EMPLOYEES set emp_dayoff='" & today & "'"
        cmd.ExecuteNonQuery()
        ' allEmp is cleared so the later assert shows that StartUp left it empty.
        Doctors_Ava.allEmp = ""
        Assert.False(StartUp())
        Application.DoEvents()
        Assert.Equal("", Doctors_Ava.allEmp)
        Assert.Contains("All Staff is day off today, Application will exit now!", Messages)
    End Sub
End Class
