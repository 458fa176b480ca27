' Drives the treatment form's price-adjustment controls for insurance companies and groups.
' Label20 checks or unchecks every insurance company in ClbIns. Each radio pair switches between
' entering a fixed price and a percentage. Choosing price mode sets the percent box to "0" and
' clears and locks the matching "all" checkbox, which only percent mode re-enables. Typed
' insurance prices pass through MainModule.checkDouble, and a group selection change reloads the
' grid through subGridView.
Imports MySql.Data.MySqlClient

Partial Public Class frmTreatment
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtGroPrice As System.Windows.Forms.TextBox
    Friend WithEvents txtGroPercent As System.Windows.Forms.TextBox
    Friend WithEvents rbGroPercent As System.Windows.Forms.RadioButton
    Friend WithEvents rbGroPrice As System.Windows.Forms.RadioButton
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents ClbIns As System.Windows.Forms.CheckedListBox
    Friend WithEvents txtInsPercent As System.Windows.Forms.TextBox
    Friend WithEvents txtInsPrice As System.Windows.Forms.TextBox
    Friend WithEvents rbInsPercent As System.Windows.Forms.RadioButton
    Friend WithEvents rbInsPrice As System.Windows.Forms.RadioButton
    Friend WithEvents cbInsAll As System.Windows.Forms.CheckBox
    Friend WithEvents cbGroupsAll As System.Windows.Forms.CheckBox

    'Labels
    'Insurance Companies
    Private Sub Label20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label20.Click
        Dim Y As Object
        ' Any caption other than "UnCheck All" checks every item and shows Label16 in place of
        ' Label20. Otherwise every item is unchecked and Label20 is shown again.
        If Label20.Text <> "UnCheck All" Then
            For Y = 0 To ClbIns.Items.Count - 1
                ClbIns.SetItemChecked(Y, True)
            Next
            Label16.Visible = True
            Label20.Visible = False
        Else
            For Y = 0 To ClbIns.Items.Count - 1
                ClbIns.SetItemChecked(Y, False)
                ' The label swap sits inside the loop, so with an empty list the labels stay as
                ' they are.
                Label20.Visible = True
                Label16.Visible = False
            Next
        End If
    End Sub

    Private Sub rbInsPrice_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If rbInsPrice.Checked = True Then
            txtInsPrice.Visible = True
            txtInsPrice.Enabled = True
            ' Price mode zeroes the percent and unchecks and disables cbInsAll. The "all" option
            ' is therefore available only with a percentage.
            txtInsPercent.Text = "0"
            cbInsAll.Checked = False
            cbInsAll.Enabled = False
        Else
            txtInsPrice.Visible = False
            txtInsPrice.Enabled = False
        End If
    End Sub
    Private Sub rbInsPercent_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If rbInsPercent.Checked = True Then
            txtInsPercent.Visible = True
            txtInsPercent.Enabled = True
            ' Percent mode empties the price box rather than zeroing it, and hands cbInsAll back
            ' to the user.
            txtInsPrice.Text = ""
            cbInsAll.Enabled = True
        Else
            txtInsPercent.Visible = False
            txtInsPercent.Enabled = False
        End If
    End Sub

    Private Sub rbGroPrice_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If rbGroPrice.Checked = True Then
            txtGroPrice.Visible = True
            txtGroPrice.Enabled = True
            ' Same rule as the insurance pair, applied to the group controls.
            txtGroPercent.Text = "0"
            cbGroupsAll.Checked = False
            cbGroupsAll.Enabled = False
        Else
            txtGroPrice.Visible = False
            txtGroPrice.Enabled = False
        End If
    End Sub
    Private Sub rbGroPercent_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If rbGroPercent.Checked = True Then
            txtGroPercent.Visible = True
            txtGroPercent.Enabled = True
            txtGroPrice.Text = ""
            cbGroupsAll.Enabled = True
        Else
            txtGroPercent.Visible = False
            txtGroPercent.Enabled = False
        End If
    End Sub

    ' txt
    Private Sub txtInsPrice_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Writing Text here raises TextChanged again whenever checkDouble returns different text.
        ' The handler repeats until the text comes back unchanged.
        txtInsPrice.Text = MainModule.checkDouble(txtInsPrice.Text)
    End Sub

    ' cmb 
    Private Sub cmbSeGroups_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Every group selection change rebuilds the grid.
        subGridView()
    End Sub
End Class
