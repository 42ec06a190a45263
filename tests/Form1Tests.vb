Imports FractalDrawer.My

Public Class Form1Tests

    ' Each test starts from a new window, as the program opens one after the last was closed.
    Public Sub New()
        ' The My.Forms setter takes only Nothing and disposes the current instance, so the next
        ' read of Forms.Form1 builds a fresh window.
        Forms.Form1 = Nothing
    End Sub

    ' Draws the item with the controls' defaults and reads the panel back.
    Private Shared Function Draw(ByVal item As String) As Bitmap
        Dim form = Forms.Form1
        Front(form)
        form.ComboBox1.SelectedItem = item
        ' Shot reads the panel back from the screen, so the form must already be in front when the
        ' click draws.
        form.Button1.PerformClick()
        Return Shot(form.Panel1)
    End Function

    <Fact>
    Public Sub EachFractalDrawsInTheChosenColourAndLeavesItsHolesEmpty()
        Dim form = Forms.Form1
        Front(form)
        ' PickColour arms its answer on a timer before the click opens the colour dialog; the
        ' swatch at (0, 84) must differ from black, which the assert below requires.
        PickColour(New Point(0, 84))
        ClickOn(form.ColorIndicator1)
        Dim ink = form.ColorIndicator1.BackColor
        Assert.NotEqual(Color.Black.ToArgb, ink.ToArgb)
        ' For a 600 by 400 panel, side is about 188.6 and radius is 200.
        Dim w = form.Panel1.Width, h = form.Panel1.Height
        Dim side = Math.Sqrt(2) / 3 * h
        Dim radius = Math.Min(w, h) \ 2
        ' item, a point on the figure, a point it leaves empty
        Dim cases = {
            ("Множество Кантора", New Point(1, h \ 2 + 2), New Point(w \ 2, h \ 2 + 2)),
            ("Дерево Пифагора", New Point(w \ 2, h - Math.Min(w \ 6, h \ 4)), New Point(w \ 2, h - Math.Min(w \ 6, h \ 4) \ 2)),
            ("Треугольник Серпинского", New Point(w \ 2, 5), New Point(w \ 2, CInt(side * Math.Sqrt(3) * 2 / 3))),
            ("Ковер Серпинского", New Point((w - h) \ 2 + 1, 1), New Point(w \ 2, h \ 2)),
            ("Кривая Коха", New Point(1, h \ 2), New Point(w \ 2, h \ 2)),
            ("Снежинка Коха", New Point(w \ 2, 0), New Point(w \ 2, h \ 2)),
            ("Кривая дракона", New Point(w \ 4, h \ 2), New Point(w \ 2, h - 4)),
            ("Кривая Леви", New Point(w \ 4, 2 * h \ 3), New Point(w \ 2, 2 * h \ 3)),
            ("Круговой фрактал", New Point(w \ 2 + radius - 1, h \ 2), New Point(w \ 2, h \ 2))}
        ' Worked for 600 by 400: the tree is inked at (300, 300) and empty at (300, 350), since \
        ' binds tighter than minus; the carpet is inked at (101, 1); the triangle is empty at
        ' (300, 218); the circle is inked at (499, 200).
        For Each c In cases
            Dim picture = Draw(c.Item1)
            ' Near also accepts a pixel beside the point, since a line through it may round.
            Assert.True(Near(picture, c.Item2, ink), c.Item1 & " is not drawn at " & c.Item2.ToString)
            ' The empty point must be exactly white, the default background.
            Assert.True(Color.White.ToArgb = picture.GetPixel(c.Item3.X, c.Item3.Y).ToArgb, c.Item1 & " is drawn at " & c.Item3.ToString)
            ' Every pixel must be ink or white, so no smoothing or other colour may appear.
            Assert.Equal(picture.Width * picture.Height, Count(picture, ink) + Count(picture, Color.White))
        Next
    End Sub

    <Fact>
    Public Sub ChoosingAFractalShowsOnlyItsControlsWithItsRangesAndClearsThePanel()
        Dim form = Forms.Form1
        ' Drawing first gives the panel something to wipe, so the full-background count below
        ' shows that choosing an item clears it.
        Draw("Ковер Серпинского")
        form.ComboBox1.SelectedItem = "Круговой фрактал"
        Dim panel = Shot(form.Panel1)
        Assert.Equal(panel.Width * panel.Height, Count(panel, form.Panel1.BackColor))
        Assert.True(form.NumericUpDown1.Visible And form.NumericUpDown2.Visible And form.NumericUpDown3.Visible)
        ' The radius runs from 10 up to half the panel's shorter side and starts at that maximum,
        ' for example 200 on a 600 by 400 panel.
        Assert.Equal({10D, Math.Min(form.Panel1.Width, form.Panel1.Height) / 2D, form.NumericUpDown1.Maximum},
                     {form.NumericUpDown1.Minimum, form.NumericUpDown1.Maximum, form.NumericUpDown1.Value})
        ' Depth runs from 1 to 10 starting at 5; rotation runs from 0 to 60 starting at 0.
        Assert.Equal({1D, 10D, 5D, 0D, 60D, 0D}, {form.NumericUpDown2.Minimum, form.NumericUpDown2.Maximum, form.NumericUpDown2.Value,
                                                  form.NumericUpDown3.Minimum, form.NumericUpDown3.Maximum, form.NumericUpDown3.Value})
        Assert.Equal({"Радиус", "Глубина", "Поворот"}, {form.Label1.Text, form.Label3.Text, form.Label4.Text})

        form.ComboBox1.SelectedItem = "Кривая дракона"
        Assert.True(form.NumericUpDown2.Visible And Not form.NumericUpDown3.Visible And Not form.Label4.Visible)
        ' For the dragon, NumericUpDown1 runs from 25 to 179 starting at 90, and NumericUpDown2
        ' runs from 0 to 18 starting at 10.
        Assert.Equal({25D, 179D, 90D, 0D, 18D, 10D}, {form.NumericUpDown1.Minimum, form.NumericUpDown1.Maximum, form.NumericUpDown1.Value,
                                                      form.NumericUpDown2.Minimum, form.NumericUpDown2.Maximum, form.NumericUpDown2.Value})

        form.ComboBox1.SelectedItem = "Ковер Серпинского"
        Assert.True(form.NumericUpDown1.Visible And Not form.NumericUpDown2.Visible And Not form.Label3.Visible)
        Assert.Equal({1D, 200D}, {form.NumericUpDown1.Minimum, form.NumericUpDown1.Maximum})

        ' Index 0 must hide every parameter control and Label1.
        form.ComboBox1.SelectedIndex = 0
        Assert.False(form.NumericUpDown1.Visible Or form.NumericUpDown2.Visible Or form.NumericUpDown3.Visible Or form.Label1.Visible)
    End Sub

    <Fact>
    Public Sub MulticolourModeGivesOtherColoursUntilUnchecked()
        Dim form = Forms.Form1
        form.CheckBox1.Checked = True
        Dim picture = Draw("Ковер Серпинского")
        Dim colours As New HashSet(Of Integer)
        ' Every seventh pixel along row 5 is sampled; more than five distinct colours shows that
        ' the colour varies across the figure.
        For x = 0 To picture.Width - 1 Step 7
            colours.Add(picture.GetPixel(x, 5).ToArgb)
        Next
        Assert.True(colours.Count > 5)

        form.CheckBox1.Checked = False
        picture = Draw("Ковер Серпинского")
        ' Once unchecked, every pixel is either the indicator's colour or the background, and some
        ' ink must be present.
        Assert.Equal(picture.Width * picture.Height, Count(picture, form.ColorIndicator1.BackColor) + Count(picture, form.Panel1.BackColor))
        Assert.True(Count(picture, form.ColorIndicator1.BackColor) > 0)
    End Sub

    <Fact>
    Public Sub ABuildClearsToTheChosenBackground()
        Dim form = Forms.Form1
        Draw("Ковер Серпинского")
        ' The swatch at (25, 84) goes to ColorIndicator2, whose colour Panel1 must take at once,
        ' before any build.
        PickColour(New Point(25, 84))
        ClickOn(form.ColorIndicator2)
        Assert.Equal(form.ColorIndicator2.BackColor, form.Panel1.BackColor)
        ' Even the placeholder build clears, so the whole panel must come out in the new,
        ' non-white background.
        Dim picture = Draw("(выберите фрактал)")
        Assert.NotEqual(Color.White.ToArgb, form.Panel1.BackColor.ToArgb)
        Assert.Equal(picture.Width * picture.Height, Count(picture, form.Panel1.BackColor))
    End Sub
End Class
