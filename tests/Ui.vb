Imports System.Reflection

' What the tests do as a user would: click, answer a modal window, and read a panel back from the
' screen, since the program draws only there.
Module Ui

    Sub ClickOn(ByVal control As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
    End Sub

    ' Hands the next modal window to answer, from a Windows Forms timer, while the code under test
    ' waits for it.
    Sub Answer(ByVal answer As Action(Of Form))
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                Dim modal = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal)
                If modal Is Nothing Then Exit Sub
                timer.Dispose()
                answer(modal)
            End Sub
        timer.Start()
    End Sub

    Sub Press(ByVal window As Form, ByVal text As String)
        window.Controls.OfType(Of Button)().First(Function(b) b.Text = text).PerformClick()
    End Sub

    ' Answers a colour dialog with one of its base colours.
    Sub PickColour(ByVal swatch As Point)
        Answer(Sub(dialog)
                   Dim swatches = dialog.Controls.Cast(Of Control)().First(Function(c) c.GetType().Name = "BaseColorControl")
                   ClickOn(swatches.Controls.Cast(Of Control)().First(Function(c) c.Location = swatch))
                   Press(dialog, "OK")
               End Sub)
    End Sub

    Function MessageOf(ByVal box As Form) As String
        Return box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)
    End Function

    Sub Front(ByVal window As Form)
        window.Show()
        window.Location = New Point(4, 29)
        window.BringToFront()
        Application.DoEvents()
    End Sub

    Function Shot(ByVal area As Rectangle) As Bitmap
        Shot = New Bitmap(area.Width, area.Height)
        Using g = Graphics.FromImage(Shot)
            g.CopyFromScreen(area.Location, Point.Empty, area.Size)
        End Using
    End Function

    Function Shot(ByVal panel As Control) As Bitmap
        Return Shot(New Rectangle(panel.PointToScreen(Point.Empty), panel.ClientSize))
    End Function

    Function Count(ByVal picture As Bitmap, ByVal colour As Color) As Integer
        Dim found = 0
        For y = 0 To picture.Height - 1
            For x = 0 To picture.Width - 1
                If picture.GetPixel(x, y).ToArgb = colour.ToArgb Then found += 1
            Next
        Next
        Return found
    End Function

    ' Whether the colour is at the point or a pixel beside it, as a line drawn through it may round.
    Function Near(ByVal picture As Bitmap, ByVal point As Point, ByVal colour As Color) As Boolean
        Dim area = Rectangle.Intersect(New Rectangle(point.X - 1, point.Y - 1, 3, 3), New Rectangle(Point.Empty, picture.Size))
        Return Count(picture.Clone(area, picture.PixelFormat), colour) > 0
    End Function
End Module
