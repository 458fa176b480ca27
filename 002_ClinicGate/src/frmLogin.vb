''' <summary>The login form that RMadule.insLogin names; nothing in the program shows it.</summary>
Public Class frmLogin
    Inherits System.Windows.Forms.Form
End Class
