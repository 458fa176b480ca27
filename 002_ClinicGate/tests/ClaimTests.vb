''' <summary>The insurance claim form (frmInsuraceClaim), as Main opens it.</summary>
<Collection("Program")>
Public Class ClaimTests
    <Fact>
    Sub The_claim_form_opens_with_all_its_fields()
        Dim main = Start()
        Dim screen = Open(Of frmInsuraceClaim)(main.mnuClaim)
        Assert.Same(main, screen.MdiParent)
        Dim controls = Descendants(screen).ToList()
        ' These fixed counts guard the claim form's layout; adding or removing a field changes
        ' them.
        Assert.Equal(194, controls.OfType(Of TextBox)().Count())
        Assert.Equal(21, controls.OfType(Of DateTimePicker)().Count())
        Assert.Equal(8, controls.OfType(Of Button)().Count())
        Assert.True(screen.Width > 300)
    End Sub

    <Fact>
    Sub Next_shows_the_second_page_and_Previous_the_first()
        Dim screen = Open(Of frmInsuraceClaim)(Start().mnuClaim)
        Assert.True(screen.Panel1.Visible)
        Assert.False(screen.Panel2.Visible)
        screen.CmdNext.PerformClick()
        Assert.False(screen.Panel1.Visible)
        Assert.True(screen.Panel2.Visible)
        ' Button1 acts as Previous: it brings Panel1 back and hides Panel2.
        screen.Button1.PerformClick()
        Assert.True(screen.Panel1.Visible)
        Assert.False(screen.Panel2.Visible)
    End Sub
End Class
