' Stand-in for two members of Visual Basic's My.Computer that fail under Mono on X: Print Screen
' sent through Keyboard.SendKeys puts nothing on the clipboard, and Clipboard.GetImage gives no
' image. Here "{PRTSC}" copies the whole screen, as Windows' Print Screen does, and GetImage hands
' that copy back.
Namespace My

    Partial Friend Class MyComputer
        Public Shadows ReadOnly Property Keyboard As New ScreenKeyboard
        Public Shadows ReadOnly Property Clipboard As New ScreenClipboard
    End Class

    Friend Class ScreenKeyboard
        Public Sub SendKeys(ByVal keys As String, ByVal wait As Boolean)
            If keys <> "{PRTSC}" Then
                Call New Global.Microsoft.VisualBasic.Devices.Keyboard().SendKeys(keys, wait)
                Exit Sub
            End If
            Dim bounds As Rectangle = Screen.PrimaryScreen.Bounds
            Dim shot As New Bitmap(bounds.Width, bounds.Height)
            Using g As Graphics = Graphics.FromImage(shot)
                g.CopyFromScreen(bounds.Location, Point.Empty, bounds.Size)
            End Using
            ScreenClipboard.Screenshot = shot
        End Sub
    End Class

    Friend Class ScreenClipboard
        Friend Shared Screenshot As Image

        Public Function GetImage() As Image
            Return Screenshot
        End Function
    End Class
End Namespace
