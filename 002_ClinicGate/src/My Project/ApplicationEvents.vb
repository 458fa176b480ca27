Namespace My
    ''' <summary>The start runs before Main is made; with nobody on duty the program ends.</summary>
    Partial Friend Class MyApplication
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            e.Cancel = Not MainModule.StartUp()
        End Sub
    End Class
End Namespace
