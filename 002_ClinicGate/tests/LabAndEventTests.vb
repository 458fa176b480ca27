''' <summary>The lab test catalogue (frmLabTest) and events (FrmEvents), as Main opens them.</summary>
<Collection("Program")>
Public Class LabAndEventTests
    Private Shared Function OpenLab() As frmLabTest
        ' A lab type BLOOD is added through the new-type panel, and index 1 then selects it so new
        ' tests are filed under that type.
        Dim screen = Open(Of frmLabTest)(Start().mnuLabTests)
        ClickOn(screen.PicAddNew)
        screen.nCurr.Text = "BLOOD"
        screen.cmdAdd.PerformClick()
        screen.CmbPetType.SelectedIndex = 1
        Return screen
    End Function

    ''' <summary>
    ''' With Access_LabTest False, Save asks to upgrade. No is the reply, and no lab test is stored.
    ''' </summary>
    <Fact>
    Sub Lab_tests_need_the_lab_module()
        Dim screen = OpenLab()
        screen.txtDisease.Text = "CBC"
        Answer(DialogResult.No)
        screen.cmdSave.PerformClick()
        Assert.Contains("This Module is allowed only in a higher Version!, Would you like to upgrade your version now?!", Messages)
        Assert.Empty(Query("select LabTest from LabTest"))
    End Sub

    <Fact>
    Sub Lab_tests_and_their_types_are_added_picked_renamed_and_deleted()
        Dim screen = OpenLab()
        Assert.Equal({"BLOOD"}, Query("select LabTest_Type from LabTest_Type").Cast(Of String))
        MoSch.Access_LabTest = True
        Try
            screen.txtDisease.Text = "CBC"
            screen.cmdSave.PerformClick()
            ' The test is stored with Type_Id 1, the type selected when the screen opened.
            Assert.Equal({"CBC|1"}, Query("select LabTest || '|' || Type_Id from LabTest").Cast(Of String))
            ClickCell(screen.grdDisease, 0)
            Assert.Equal("CBC", screen.txtDisease.Text)
            screen.txtDisease.Text = "ESR"
            screen.cmdEdit.PerformClick()
            Assert.Equal({"ESR"}, Query("select LabTest from LabTest").Cast(Of String))
            ClickCell(screen.grdDisease, 0)
            screen.cmdClear.PerformClick()
            Assert.Equal("", screen.txtDisease.Text)
            ClickCell(screen.grdDisease, 0)
            Answer(DialogResult.Yes)
            screen.cmdDelete.PerformClick()
            Assert.Empty(Query("select LabTest from LabTest"))
            ' The type is selected again before saving HB, so the new test is filed under it.
            screen.CmbPetType.SelectedIndex = 1
            screen.txtDisease.Text = "HB"
            screen.cmdSave.PerformClick()
            Assert.Single(Query("select LabTest from LabTest"))
            screen.CmbPetType.SelectedIndex = 1
            Answer(DialogResult.OK)
            ' Deleting the type also removes its remaining lab test, leaving both tables empty.
            ClickOn(screen.PicDelete)
            Assert.Empty(Query("select LabTest_Type from LabTest_Type"))
            Assert.Empty(Query("select LabTest from LabTest"))
        Finally
            MoSch.Access_LabTest = False
        End Try
    End Sub

    <Fact>
    Sub An_event_with_no_name_is_refused_and_events_need_their_module()
        Dim screen = Open(Of FrmEvents)(Start().mnuEvents)
        screen.TxtNotes.Text = "CALL LAB"
        Answer(DialogResult.No)
        screen.CmdSave.PerformClick()
        Assert.Contains("This Module is allowed only in a higher Version!, Would you like to upgrade your version now?!", Messages)
        MoSch.Access_Events = True
        Try
            screen.CmdSave.PerformClick()
            Assert.Equal("Cannot leave this Field blank", ErrorOn(screen, screen.TxtName))
            Assert.Empty(Query("select ev_name from events"))
        Finally
            MoSch.Access_Events = False
        End Try
    End Sub

    <Fact>
    Sub An_events_time_is_saved_edited_and_shown_when_picked_on_a_12_hour_clock()
        Dim screen = Open(Of FrmEvents)(Start().mnuEvents)
        MoSch.Access_Events = True
        Dim culture = Globalization.CultureInfo.CurrentCulture
        ' en-US uses a 12-hour clock, so 16:40 shows in the grid as "4:40 PM". This checks that
        ' the time picked back still comes out as 16:40.
        Globalization.CultureInfo.CurrentCulture = New Globalization.CultureInfo("en-US")
        Try
            For Each time In {"09:15", "16:40"}
                screen.TxtName.Text = "AT " & time
                screen.TxtNotes.Text = "ROOM 2"
                screen.DtPTime.Value = Today.Add(TimeSpan.Parse(time))
                screen.CmdSave.PerformClick()
            Next
            ' Rows are found by name because the test does not fix their order in the grid.
            Dim row = screen.gridevent.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells(1).Value) = "AT 16:40")
            Assert.Equal(Today.Add(TimeSpan.Parse("16:40")).ToShortTimeString, row.Cells(3).FormattedValue)
            ClickCell(screen.gridevent, row.Index)
            Assert.Equal(New TimeSpan(16, 40, 0), screen.DtPTime.Value.TimeOfDay)
            ' 11.75 hours is 11:45, which should be read back after the edit.
            screen.DtPTime.Value = Today.AddHours(11.75)
            screen.CmdEdit.PerformClick()
            row = screen.gridevent.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells(1).Value) = "AT 16:40")
            ClickCell(screen.gridevent, row.Index)
            Assert.Equal(New TimeSpan(11, 45, 0), screen.DtPTime.Value.TimeOfDay)
        Finally
            Globalization.CultureInfo.CurrentCulture = culture
            MoSch.Access_Events = False
        End Try
    End Sub

    <Fact>
    Sub An_event_on_a_day_before_the_13th_is_listed_on_a_day_first_calendar()
        Dim screen = Open(Of FrmEvents)(Start().mnuEvents)
        MoSch.Access_Events = True
        Dim culture = Globalization.CultureInfo.CurrentCulture
        ' en-GB writes the day first, so day 5 of month 12 appears as 05/12. Read month-first,
        ' that would be the 12th of May, and the event would not be listed for the chosen day.
        Globalization.CultureInfo.CurrentCulture = New Globalization.CultureInfo("en-GB")
        Try
            screen.DtPicker.Value = New Date(2026, 12, 5)
            screen.TxtName.Text = "AUDIT"
            screen.TxtNotes.Text = "ROOM 2"
            screen.CmdSave.PerformClick()
            screen.DtPicker.Value = New Date(2026, 12, 5)
            Assert.Equal(1, screen.gridevent.Rows.Count)
        Finally
            Globalization.CultureInfo.CurrentCulture = culture
            MoSch.Access_Events = False
        End Try
    End Sub

    <Fact>
    Sub The_days_events_are_saved_filtered_edited_deleted_and_printed()
        Dim screen = Open(Of FrmEvents)(Start().mnuEvents)
        MoSch.Access_Events = True
        Try
            For Each name In {"MEETING", "AUDIT"}
                screen.TxtName.Text = name
                screen.TxtNotes.Text = "ROOM 2"
                screen.CmdSave.PerformClick()
            Next
            Assert.Equal(2, screen.gridevent.Rows.Count)
            ' Typing into the name box also filters the grid, so "MEE" leaves only MEETING.
            screen.TxtName.Text = "MEE"
            Assert.Equal(1, screen.gridevent.Rows.Count)
            screen.TxtName.Text = ""
            ' The daily filter shows none of the one-time events, while RDOntime brings them back.
            screen.RDDaily.Checked = True
            Assert.Equal(0, screen.gridevent.Rows.Count)
            screen.RDOntime.Checked = True
            ClickCell(screen.gridevent, 0)
            Assert.Equal("MEETING", screen.TxtName.Text)
            screen.TxtNotes.Text = "ROOM 3"
            screen.CmdEdit.PerformClick()
            Assert.Equal({"ROOM 3"}, Query("select ev_notes from events where ev_name='MEETING'").Cast(Of String))
            ' The grid lists only the chosen day's events: tomorrow shows none, and today lists
            ' them again.
            screen.DtPicker.Value = Today.AddDays(1)
            Assert.Equal(0, screen.gridevent.Rows.Count)
            screen.DtPicker.Value = Today
            ClickCell(screen.gridevent, 0)
            Answer(DialogResult.Yes)
            screen.CmdDelete.PerformClick()
            Assert.Single(Query("select ev_name from events"))
            screen.cmdprint.PerformClick()
            Application.DoEvents()
            Dim report = Application.OpenForms.OfType(Of frmReport)().Single().rptViewer.ReportText
            Assert.Contains("Report: crpt_remind_event.rpt", report)
            ' The report is filtered on ev_alarm_date through a date literal, so it prints only
            ' the chosen day's events.
            Assert.Contains("Selection formula: {events.ev_alarm_date}=#", report)
        Finally
            MoSch.Access_Events = False
        End Try
    End Sub
End Class
