Partial Public Class frmTreatment
    Inherits System.Windows.Forms.Form

    ''' <summary>The treatId of the row picked in the grid; 0 while none is.</summary>
    Dim treatmentID As Integer
    Dim Charge_Id As Object

    Private Sub clearMe()
    End Sub

    Private Sub subGridView()
    End Sub
End Class
