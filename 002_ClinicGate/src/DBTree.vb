''' <summary>
''' Keeps shared application state and button colors, and finds a removable drive.
''' Detecteed.detecteed stores the drive root in DriveChr and sets Ret by its volume label;
''' notDetected rechecks the drive left in x, so detecteed must run first.
''' </summary>
Public Module DBTree
    Public DriveChr As String
    Public UserMail As String
    Public regrfrm As Boolean = False ' used for register form

    Public Surv As Boolean = False
End Module

Module colors
    Public cmd_save As Color = Color.Khaki
    Public cmd_clear As Color = Color.LightGray
    Public cmd_edit As Color = Color.PaleTurquoise
    Public cmd_delete As Color = Color.Salmon
    Public cmd_search As Color = Color.Plum
    Public cmd_print As Color = Color.LightGreen
    Public cmd_close As Color = Color.Lavender

End Module

Public Class Detecteed
    Public DName As String
    Public DLabel As String
    Public x As System.IO.DriveInfo
    Public Ret As Boolean = False

    Public Function detecteed() As Boolean
        For Each x In My.Computer.FileSystem.Drives
            If x.DriveType = System.IO.DriveType.Removable Then
                DName = x.Name
                DriveChr = DName
                If x.IsReady = True Then
                    DLabel = x.VolumeLabel
                    If DLabel = "CLINIC GATE" Then
                        Ret = True
                    Else
                        Ret = False
                    End If
                    ' The first ready removable drive ends the scan with True whatever its label;
                    ' with none, the function returns False.
                    Return True

                End If
            End If
        Next


    End Function
    Public Function notDetected() As Boolean
        Try
            ' If x is Nothing the exception message is shown and False returned.
            If x.IsReady = False Then
                Return True
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function
End Class
