Namespace My.Resources
    ''' <summary>The program's images. Each is a blank placeholder: the images themselves are missing.</summary>
    Friend Module Resources
        Private ReadOnly images As New Dictionary(Of String, Bitmap)

        Private Function Blank(ByVal name As String) As Bitmap
            If Not images.ContainsKey(name) Then images(name) = New Bitmap(16, 16)
            Return images(name)
        End Function

        Friend ReadOnly Property addnew() As Bitmap
            Get
                Return Blank("addnew")
            End Get
        End Property

        Friend ReadOnly Property delete1() As Bitmap
            Get
                Return Blank("delete1")
            End Get
        End Property

        Friend ReadOnly Property close() As Bitmap
            Get
                Return Blank("close")
            End Get
        End Property
    End Module
End Namespace
