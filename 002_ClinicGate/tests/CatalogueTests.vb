''' <summary>Ethnic groups (frmGenetic) and vaccine names (frmVaccination), as Main opens them.</summary>
<Collection("Program")>
Public Class CatalogueTests
    Private Function AddEthnic(ByVal screen As frmGenetic, ByVal name As String) As Integer
        screen.txtDisease.Text = name
        screen.cmdSave.PerformClick()
        Return screen.grdDisease.Rows.Count
    End Function

    <Fact>
    Sub Ethnic_groups_are_added_once_and_listed()
        Dim main = Start()
        Dim screen = Open(Of frmGenetic)(main.mnuEthnic)
        Assert.Same(main, screen.MdiParent)
        ' Adding returns the grid's row count, so 1 means the first name was stored as a single
        ' row.
        Assert.Equal(1, AddEthnic(screen, "South Asian"))
        ' "southasian" differs from "South Asian" only in case and spacing, yet the test expects
        ' it to be refused as a duplicate: the grid stays at one row and the "exists" message
        ' appears.
        Assert.Equal(1, AddEthnic(screen, "southasian"))
        Assert.Contains("This Disease Exist ", Messages)
        Assert.Equal({"South Asian"}, Query("select Genitic from Genitic").Cast(Of String))
    End Sub

    ''' <summary>
    ''' A name of spaces only counts as blank: the error sits on the text box and nothing reaches
    ''' the Genitic table.
    ''' </summary>
    <Fact>
    Sub A_blank_ethnic_name_is_refused()
        Dim screen = Open(Of frmGenetic)(Start().mnuEthnic)
        AddEthnic(screen, "  ")
        Assert.Equal("Cannot leave this Field blank", ErrorOn(screen, screen.txtDisease))
        Assert.Empty(Query("select Genitic from Genitic"))
    End Sub

    <Fact>
    Sub An_ethnic_group_is_picked_renamed_and_cleared()
        Dim screen = Open(Of frmGenetic)(Start().mnuEthnic)
        AddEthnic(screen, "Nordic")
        ClickCell(screen.grdDisease, 0)
        Assert.Equal("Nordic", screen.txtDisease.Text)
        ' While a picked row is being edited, Save is disabled, so changes can only go through
        ' Edit.
        Assert.False(screen.cmdSave.Enabled)
        screen.txtDisease.Text = "Baltic"
        screen.cmdEdit.PerformClick()
        Assert.Equal({"Baltic"}, Query("select Genitic from Genitic").Cast(Of String))
        ClickCell(screen.grdDisease, 0)
        ' Clear returns the screen to adding mode: the text box empties, Save is enabled again and
        ' Edit is disabled.
        screen.cmdClear.PerformClick()
        Assert.Equal("", screen.txtDisease.Text)
        Assert.True(screen.cmdSave.Enabled)
        Assert.False(screen.cmdEdit.Enabled)
    End Sub

    <Fact>
    Sub Deleting_an_ethnic_group_frees_its_patients()
        Dim screen = Open(Of frmGenetic)(Start().mnuEthnic)
        AddEthnic(screen, "Nordic")
        ' The patient row is inserted straight into the database and points at ethnic group 1, the
        ' group just added.
        State()
        cmd.CommandText = "insert into PATIENT_DETAILS(patient_firstname,patient_genitic) values('ANNA',1)"
        cmd.ExecuteNonQuery()
        ClickCell(screen.grdDisease, 0)
        Answer(DialogResult.Yes)
        screen.cmdDelete.PerformClick()
        Assert.Empty(Query("select Genitic from Genitic"))
        ' After the delete, the patient is kept but its patient_genitic becomes 0 rather than
        ' pointing at a group that no longer exists.
        Assert.Equal(0L, Query("select patient_genitic from PATIENT_DETAILS").Single())
    End Sub

    ''' <summary>
    ''' Access_Vaccination is left False here, so the save stops at the upgrade question and nothing
    ''' is written. No is the reply given to that question.
    ''' </summary>
    <Fact>
    Sub Vaccine_names_need_the_vaccination_module()
        Dim screen = Open(Of frmVaccination)(Start().mnuVaccinations)
        screen.txtDisease.Text = "Rabies"
        Answer(DialogResult.No)
        screen.cmdSave.PerformClick()
        Assert.Contains("This Module is allowed only in a higher Version!, Would you like to upgrade your version now?!", Messages)
        Assert.Empty(Query("select Vaccination_name from Vaccination"))
    End Sub

    <Fact>
    Sub Vaccine_names_are_added_renamed_and_deleted()
        Dim screen = Open(Of frmVaccination)(Start().mnuVaccinations)
        ' The module flag is shared by every test in the "Program" collection, so the Finally
        ' block puts it back to False whatever the outcome.
        MoSch.Access_Vaccination = True
        Try
            screen.txtDisease.Text = "Rabies"
            screen.cmdSave.PerformClick()
            screen.txtDisease.Text = "rabies"
            screen.cmdSave.PerformClick()
            Assert.Contains("This Vaccination Exist ", Messages)
            ClickCell(screen.grdDisease, 0)
            screen.txtDisease.Text = "Tetanus"
            screen.cmdEdit.PerformClick()
            Assert.Equal({"Tetanus"}, Query("select Vaccination_name from Vaccination").Cast(Of String))
            ClickCell(screen.grdDisease, 0)
            screen.cmdDelete.PerformClick()
            Assert.Empty(Query("select Vaccination_name from Vaccination"))
            ' The grid has no placeholder row, so 0 means the deleted name is gone from the list
            ' as well as from the table.
            Assert.Equal(0, screen.grdDisease.Rows.Count)
        Finally
            MoSch.Access_Vaccination = False
        End Try
    End Sub
End Class
