''' <summary>The claim form has two pages: Next shows the second in place of the first, Previous
''' the first again.</summary>
Partial Class frmInsuraceClaim

    Private Sub CmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdNext.Click
        Panel1.Visible = False
        Panel2.Visible = True
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Panel2.Visible = False
        Panel1.Visible = True
    End Sub
End Class
