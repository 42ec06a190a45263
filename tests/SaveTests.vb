Imports System.Drawing.Imaging
Imports System.IO
Imports FractalDrawer.My

Public Class SaveTests

    Public Sub New()
        Forms.Form1 = Nothing
        Forms.Form2 = Nothing
    End Sub

    ' Presses Button2 and answers the file dialog with a new file's name, or with Cancel. Returns
    ' the file's name and what the screen showed at the panel beforehand. The file goes into a
    ' folder of its own, since the dialog of Mono may still be making thumbnails of the pictures
    ' beside it as it closes, and fails when it is gone.
    Private Shared Function Save(ByVal window As Form, ByVal panel As Panel, ByVal button As Button, ByVal dialog As SaveFileDialog, ByVal reply As String) As (File As String, Screen As Bitmap)
        Dim file = Path.Combine(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())).FullName, "fractal.bmp")
        Dim screen = Shot(New Rectangle(window.PointToScreen(panel.Location), panel.Size))
        dialog.FileName = file
        Answer(Sub(box) Press(box, reply))
        button.PerformClick()
        Return (file, screen)
    End Function

    Private Shared Sub AssertSamePixels(ByVal expected As Bitmap, ByVal file As String)
        Using saved As New Bitmap(file)
            Assert.Equal(expected.Size, saved.Size)
            For y = 0 To saved.Height - 1
                For x = 0 To saved.Width - 1
                    Assert.Equal(expected.GetPixel(x, y).ToArgb, saved.GetPixel(x, y).ToArgb)
                Next
            Next
        End Using
    End Sub

    Private Shared Sub Moved(ByVal window As Form)
        window.Location = New Point(120, 90)
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub GeometricPictureSavesAsBmpOfThePanel()
        Dim form = Forms.Form1
        Front(form)
        form.ComboBox1.SelectedItem = "Ковер Серпинского"
        form.Button1.PerformClick()
        Dim saved = Save(form, form.Panel1, form.Button2, form.SaveFileDialog1, "Save")
        Using image = Drawing.Image.FromFile(saved.File)
            Assert.Equal(ImageFormat.Bmp, image.RawFormat)
        End Using
        AssertSamePixels(saved.Screen, saved.File)
        Assert.True(Count(saved.Screen, Color.Black) > saved.Screen.Width * saved.Screen.Height \ 3)

        Assert.False(File.Exists(Save(form, form.Panel1, form.Button2, form.SaveFileDialog1, "Cancel").File))

        ' Away from the corner of the screen, the file still holds the panel.
        Moved(form)
        form.Button1.PerformClick()
        saved = Save(form, form.Panel1, form.Button2, form.SaveFileDialog1, "Save")
        AssertSamePixels(saved.Screen, saved.File)
        Assert.True(Count(saved.Screen, Color.Black) > saved.Screen.Width * saved.Screen.Height \ 3)
    End Sub

    <Fact>
    Public Sub LSystemPictureSavesThePanel()
        Dim form = Forms.Form2
        Front(form)
        form.TextBox1.Text = "f+f+f+f"
        form.NumericUpDown1.Value = 90
        form.Button1.PerformClick()
        Dim saved = Save(form, form.Panel1, form.Button2, form.SaveFileDialog1, "Save")
        AssertSamePixels(saved.Screen, saved.File)
        Assert.True(Count(saved.Screen, Color.Black) > saved.Screen.Height)

        Moved(form)
        form.Button1.PerformClick()
        saved = Save(form, form.Panel1, form.Button2, form.SaveFileDialog1, "Save")
        AssertSamePixels(saved.Screen, saved.File)
        Assert.True(Count(saved.Screen, Color.Black) > saved.Screen.Height)
    End Sub
End Class
