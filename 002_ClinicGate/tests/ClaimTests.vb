''' <summary>The insurance claim form (frmInsuraceClaim), as Main opens it.</summary>
<Collection("Program")>
Public Class ClaimTests
    <Fact>
    Sub The_claim_form_opens_with_all_its_fields()
        Dim main = Start()
        Dim screen = Open(Of frmInsuraceClaim)(main.mnuClaim)
        Assert.Same(main, screen.MdiParent)
        Dim controls = Descendants(screen).ToList()
        Assert.Equal(194, controls.OfType(Of TextBox)().Count())
        Assert.Equal(21, controls.OfType(Of DateTimePicker)().Count())
        Assert.Equal(8, controls.OfType(Of Button)().Count())
        Assert.True(screen.Width > 300)
    End Sub
End Class
