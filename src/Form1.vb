''' <summary>
''' Draws one of several fractals on Panel1, chosen in ComboBox1, by recursion. Button1_Click clears
''' the panel, sets the shared angle fields c1 and c2 where a fractal needs them, and starts one
''' recursive routine; each routine draws through the Graphics g with drawPen or drawBrush. The
''' routines read their stop thresholds straight from the NumericUpDown controls, which
''' ComboBox1_SelectedIndexChanged shows, hides and gives ranges and defaults for each fractal.
''' Form1_Load must run before any drawing because it creates g. Button2 copies the panel's screen
''' area to a bitmap file.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Becomes True only at the end of Form1_Load, so the SelectedIndexChanged raised during Load
    ''' does not clear through g before g exists.
    ''' </summary>
    Public Loaded As Boolean = False
    ''' <summary>
    ''' Created once from Panel1. What is drawn through it is not kept by the panel, so a repaint of
    ''' the panel erases the picture.
    ''' </summary>
    Private g As Graphics
    ''' <summary>
    ''' drawPen and drawBrush are shared by every recursive routine and are replaced by the color
    ''' picker, the check box and ChangeColor.
    ''' </summary>
    Private drawPen As Pen = Pens.Black
    Private drawBrush = New SolidBrush(Color.Black)
    ''' <summary>
    ''' c1 is an angle in radians set by Button1_Click just before a recursion starts; c2 holds its
    ''' cosine for the dragon and Levy curves.
    ''' </summary>
    Private c1, c2, c3, c4, c5 As Double
    ''' <summary>
    ''' √2 relates a square's diagonal to its side in RectForPifagorTree and sets the starting size
    ''' of the Sierpinski triangle.
    ''' </summary>
    Dim Rad2 As Double = Math.Sqrt(2)
    Const CantorHeight As Integer = 5
    Private Declare Auto Function PrintWindow Lib "user32.dll" (ByVal hwnd As IntPtr, ByVal hDC As IntPtr, ByVal nFlags As UInteger) As Boolean
    Private Sub Form1_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Gives Form0's Panel1 a fixed single border when this form closes.
        Form0.Panel1.BorderStyle = BorderStyle.FixedSingle
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Index 0 is the placeholder item, so the handler this raises hides every input, and
        ' Loaded is still False there.
        ComboBox1.SelectedIndex = 0
        ' g must exist before the first click on Button1.
        g = Panel1.CreateGraphics
        Loaded = True
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The panel is cleared even when the placeholder is selected and nothing is drawn.
        g.Clear(Panel1.BackColor)
        Select Case ComboBox1.SelectedItem
            Case "(выберите фрактал)"
                Exit Sub
            Case "Ковер Серпинского"
                ' The carpet is a square whose side is the panel height, centred horizontally; for
                ' a 600×400 panel its left edge is at x = 100.
                SerpinskijRect(New Point(CInt((Panel1.Width - Panel1.Height) / 2), 0), Panel1.Height)
            Case "Множество Кантора"
                CantorMake(0, Panel1.Width)
            Case "Дерево Пифагора"
                ' The base square's side is the smaller of width/6 and height/4; for 600×400 it is
                ' min(100, 100) = 100.
                Dim Side = min(CInt(Panel1.Width / 6), CInt((Panel1.Height) / 4))
                Dim p2 = Center()
                ' p1 is the top-left corner and p3 the bottom-right corner of the base square,
                ' passed as its diagonal; with centre x 300 and side 100 they are (250,300) and
                ' (350,400).
                Dim p1 = New Point(CInt(p2.X - Side / 2), Panel1.Height - Side)
                Dim p3 = New Point(CInt(Center().X + Side / 2), Panel1.Height)
                c1 = Math.PI * (NumericUpDown2.Value / 180)
                RectForPifagorTree(p1, p3, NumericUpDown1.Value)
            Case "Треугольник Серпинского"
                ' size is half the triangle's side, so the height is size·√3 ≈ 0.816·height; a 400
                ' px panel gives size ≈ 188.6 and height ≈ 326.6.
                SerpinskijTriangle(New Point(CInt(Panel1.Width / 2), 0), Rad2 / 3 * Panel1.Height)
            Case "Снежинка Коха"
                Dim APoint As New Point(CInt(Panel1.Width / 2), 0)
                ' An equilateral triangle with its apex at top centre and its base at 3/4 of the
                ' height; with height 400 the base is at y = 300 and the side is about 346.4.
                Dim Side = Panel1.Height * 0.75 * (2 / Math.Sqrt(3))
                Dim BPoint As New Point(Panel1.Width / 2 + Side / 2, Panel1.Height * 0.75)
                Dim CPoint As New Point(Panel1.Width / 2 - Side / 2, Panel1.Height * 0.75)
                ' The sides run A→B→C→A, so the bump Coch puts to the left of travel points out of
                ' the triangle.
                Coch(APoint, BPoint)
                Coch(BPoint, CPoint)
                Coch(CPoint, APoint)
            Case "Кривая Коха"
                Coch(New Point(0, CInt(Panel1.Height / 2)), New Point(Panel1.Width, CInt(Panel1.Height / 2)))
            Case "Кривая дракона"
                ' c1 is half of (180° − angle); an angle of 90 gives c1 = 45° and c2 ≈ 0.707.
                c1 = Math.PI * (180 - NumericUpDown1.Value) / 360
                c2 = Math.Cos(c1)
                DragonLine(New Point(CInt(Panel1.Width / 4), CInt(Panel1.Height / 2)), New Point(CInt(3 * Panel1.Width / 4), CInt(Panel1.Height / 2)), NumericUpDown2.Value)
            Case "Круговой фрактал"
                ' The rotation in NumericUpDown3 (0–60°) sets where the first of the six outer
                ' circles sits.
                c1 = Math.PI * (NumericUpDown3.Value / 180)
                RoundFractal(Center(), NumericUpDown1.Value, NumericUpDown2.Value)
            Case "Кривая Леви"
                c1 = Math.PI * (180 - NumericUpDown1.Value) / 360
                c2 = Math.Cos(c1)
                LeviLine(New Point(CInt(Panel1.Width / 4), CInt(2 * Panel1.Height / 3)), New Point(CInt(3 * Panel1.Width / 4), CInt(2 * Panel1.Height / 3)), NumericUpDown2.Value)
        End Select
    End Sub

    ''' <summary>
    ''' Keeps the outer thirds of [x1, x4] and drops the middle third until a piece is narrow enough
    ''' to draw. For width 600 and a limit of 200, the pieces 0–200 and 400–600 are each drawn as
    ''' one bar.
    ''' </summary>
    Sub CantorMake(ByVal x1 As Integer, ByVal x4 As Integer)
        ' Every call, including those that only split, picks a new random color when CheckBox1 is
        ' checked.
        If CheckBox1.Checked Then ChangeColor()
        ' Once an interval is no wider than the control value, it becomes a bar CantorHeight
        ' pixels tall at mid-height.
        If Math.Abs(x4 - x1) <= NumericUpDown1.Value Then
            g.FillRectangle(drawBrush, x1, Panel1.Height \ 2, x4 - x1, CantorHeight)
        Else
            ' The one-third offsets are Doubles rounded when stored in Integer, so pieces at the
            ' same level can differ by a pixel.
            Dim x2 As Integer = x1 + (x4 - x1) / 3
            Dim x3 As Integer = x4 - (x4 - x1) / 3
            CantorMake(x1, x2)
            CantorMake(x3, x4)
        End If
    End Sub

    ''' <summary>
    ''' Replaces segment a–b with four segments, each a third as long, with an equilateral bump over
    ''' the middle third. Once a segment is no longer than NumericUpDown1 it is drawn as a plain
    ''' line.
    ''' </summary>
    Sub Coch(ByVal a As Point, ByVal b As Point)
        If CheckBox1.Checked Then ChangeColor()
        If Dist(a, b) <= NumericUpDown1.Value Then
            g.DrawLine(drawPen, a, b)

        Else
            Dim T11, T12, T21, T22 As Integer
            T11 = a.X + (b.X - a.X) / 3
            T12 = a.Y + (b.Y - a.Y) / 3
            T21 = b.X - (b.X - a.X) / 3
            T22 = b.Y - (b.Y - a.Y) / 3
            Dim d As Double = Dist(T11, T12, T21, T22)
            ' Y is negated so the angle follows math orientation; adding 60° and stepping d from
            ' T1 gives the apex to the left of travel. For a=(0,0), b=(300,0): T1=(100,0),
            ' T2=(200,0), d=100, apex ≈ (150,−87), above the line.
            Dim b3 As Double = Math.Atan2(T12 - T22, T21 - T11)
            b3 = b3 + Math.PI / 3
            Dim coordX As Integer = T11 + d * Math.Cos(b3)
            Dim coordY As Integer = T12 - d * Math.Sin(b3)
            Coch(a, New Point(T11, T12))
            Coch(New Point(T11, T12), New Point(coordX, coordY))
            Coch(New Point(coordX, coordY), New Point(T21, T22))
            Coch(New Point(T21, T22), b)
        End If
    End Sub

    ''' <summary>
    ''' Splits the square into a 3×3 grid and recurses into the eight outer cells, never the centre
    ''' one. A square is filled once its size drops strictly below NumericUpDown1; 400 px with a
    ''' limit of 10 goes 400 → 133.3 → 44.4 → 14.8 → 4.94 and fills at 4.94.
    ''' </summary>
    Sub SerpinskijRect(ByVal TopLeft As Point, ByVal size As Single)
        If CheckBox1.Checked Then
            ChangeColor()
        End If
        If size < NumericUpDown1.Value Then
            g.FillRectangle(drawBrush, TopLeft.X, TopLeft.Y, size, size)
            Exit Sub
        Else
            SerpinskijRect(TopLeft, size / 3)
            SerpinskijRect(New Point(TopLeft.X, TopLeft.Y + size / 3), size / 3)
            SerpinskijRect(New Point(TopLeft.X, TopLeft.Y + 2 * size / 3), size / 3)
            SerpinskijRect(New Point(TopLeft.X + size / 3, TopLeft.Y), size / 3)
            SerpinskijRect(New Point(TopLeft.X + size / 3, TopLeft.Y + 2 * size / 3), size / 3)
            SerpinskijRect(New Point(TopLeft.X + 2 * size / 3, TopLeft.Y), size / 3)
            SerpinskijRect(New Point(TopLeft.X + 2 * size / 3, TopLeft.Y + size / 3), size / 3)
            SerpinskijRect(New Point(TopLeft.X + 2 * size / 3, TopLeft.Y + 2 * size / 3), size / 3)
        End If
    End Sub

    ''' <summary>
    ''' Recurses into three half-size copies: one at the same apex and two moved half a size
    ''' sideways and half the height down. A triangle is filled once size drops strictly below
    ''' NumericUpDown1.
    ''' </summary>
    Sub SerpinskijTriangle(ByVal Top As Point, ByVal size As Double)
        If CheckBox1.Checked Then
            ChangeColor()
        End If
        ' The triangle hangs from its apex Top and size is half its side, so its height is
        ' size * √3. The middle quarter is never recursed into, which leaves the holes.
        Dim h As Double = size * Math.Sqrt(3)
        If size < NumericUpDown1.Value Then
            g.FillPolygon(drawBrush, New Point() {Top, New Point(Top.X - size, Top.Y + h), New Point(Top.X + size, Top.Y + h)})
            Exit Sub
        Else
            SerpinskijTriangle(Top, size / 2)
            SerpinskijTriangle(New Point(Top.X - size / 2, Top.Y + h / 2), size / 2)
            SerpinskijTriangle(New Point(Top.X + size / 2, Top.Y + h / 2), size / 2)
        End If
    End Sub

    ''' <summary>
    ''' Takes the diagonal p1–p3 of a square and finds the other corners by turning it ±45° and
    ''' scaling it by 1/√2. After drawing the outline it places a right triangle on edge p1–p2, with
    ''' its apex p5 at angle c1, and recurses into a square on each leg. A depth of range draws
    ''' 2^range − 1 squares, so 5 gives 31.
    ''' </summary>
    Sub RectForPifagorTree(ByVal p1 As Point, ByVal p3 As Point, ByVal range As Integer)
        If CheckBox1.Checked Then ChangeColor()
        Dim b As Double = Math.Atan2(p1.Y - p3.Y, p3.X - p1.X)
        Dim d1 As Double = Dist(p1, p3) / Rad2
        'task arguments: p1, p3 - point
        b = b + Math.PI / 4
        ' With the base square, b starts at −45°, so p2 = (350,300) is the top-right corner and p4
        ' = (250,400) the bottom-left corner.
        Dim p2 As New Point(CInt(p1.X + d1 * Math.Cos(b)), CInt(p1.Y - d1 * Math.Sin(b)))
        b = b - Math.PI / 2
        Dim p4 As New Point(CInt(p1.X + d1 * Math.Cos(b)), CInt(p1.Y - d1 * Math.Sin(b)))
        g.DrawLine(drawPen, p1, p2)
        g.DrawLine(drawPen, p2, p3)
        g.DrawLine(drawPen, p3, p4)
        g.DrawLine(drawPen, p4, p1)

        If range > 1 Then
            ' The legs of the right triangle over p1–p2 are side·cos c1 and side·sin c1; at 45°
            ' with side 100 both are ≈ 70.7, and p5 lands at (300,250).
            Dim d2 As Double = d1 * Math.Cos(c1)
            Dim d3 As Double = d1 * Math.Sin(c1)
            b = b + (Math.PI / 2 + c1)
            Dim p5 As New Point(CInt(p1.X + d2 * Math.Cos(b)), CInt(p1.Y - d2 * Math.Sin(b)))
            ' p6 lies on line p1–p5, one short leg past p5, which makes p6–p2 the diagonal of the
            ' square on leg p5–p2.
            Dim p6 As New Point(CInt(p5.X + d3 * Math.Cos(b)), CInt(p5.Y - d3 * Math.Sin(b)))
            b = b + Math.PI / 2
            ' p7 is p1 moved one long leg perpendicular to p1–p5, so p7–p5 is the diagonal of the
            ' left square.
            Dim p7 As New Point(CInt(p1.X + d2 * Math.Cos(b)), CInt(p1.Y - d2 * Math.Sin(b)))
            RectForPifagorTree(p7, p5, range - 1)
            RectForPifagorTree(p6, p2, range - 1)
        End If
    End Sub

    ''' <summary>
    ''' Replaces a–b with two legs of an isosceles triangle whose base angles are c1; the leg length
    ''' is |ab|/(2·cos c1). The second call runs from b, so the two halves fold to opposite sides.
    ''' Order n gives 2^n segments.
    ''' </summary>
    Sub DragonLine(ByVal a As Point, ByVal b As Point, ByVal range As Integer)
        If CheckBox1.Checked Then ChangeColor()
        If range = 0 Then
            g.DrawLine(drawPen, a, b)
            Exit Sub
        End If
        ' For a=(150,200), b=(450,200) and c1 = 45°: h ≈ 212.1 and c = (300,50).
        Dim h As Double = Dist(a, b) / (2 * c2)
        Dim an As Double = c1 + Math.Atan2(a.Y - b.Y, b.X - a.X)
        Dim c As New Point(CInt(a.X + h * Math.Cos(an)), CInt(a.Y - h * Math.Sin(an)))
        DragonLine(a, c, range - 1)
        DragonLine(b, c, range - 1)
    End Sub

    ''' <summary>
    ''' Same construction as DragonLine, but the second half runs c→b, so every fold goes to the
    ''' same side.
    ''' </summary>
    Sub LeviLine(ByVal a As Point, ByVal b As Point, ByVal range As Integer)
        If CheckBox1.Checked Then ChangeColor()
        If range = 0 Then
            g.DrawLine(drawPen, a, b)
            Exit Sub
        End If
        Dim h As Double = Dist(a, b) / (2 * c2)
        Dim an As Double = c1 + Math.Atan2(a.Y - b.Y, b.X - a.X)
        Dim c As New Point(CInt(a.X + h * Math.Cos(an)), CInt(a.Y - h * Math.Sin(an)))
        LeviLine(a, c, range - 1)
        LeviLine(c, b, range - 1)
    End Sub

    ''' <summary>
    ''' Draws a circle, then recurses into one circle of a third of the radius at the centre and six
    ''' more spaced 60° apart from c1. Their centres are 2r/3 from the middle, so each touches the
    ''' centre circle, its neighbours and the outer circle. Depth 5 draws (7^5 − 1)/6 = 2801
    ''' circles.
    ''' </summary>
    Sub RoundFractal(ByVal p As Point, ByVal radius As Double, ByVal range As Integer)
        If CheckBox1.Checked Then ChangeColor()
        ' Int truncates the radius, so the drawn circle can be up to a pixel smaller than the
        ' radius used for the children.
        Dim r As Integer = Int(radius)
        g.DrawEllipse(drawPen, p.X - r, p.Y - r, 2 * r, 2 * r)
        If range > 1 Then
            RoundFractal(p, radius / 3, range - 1)
            Dim an As Double = c1
            Dim offset As Double = 2 * radius / 3
            For j = 1 To 6 Step 1
                Dim a As New Point(CInt(p.X + offset * Math.Cos(an)), CInt(p.Y - offset * Math.Sin(an)))
                RoundFractal(a, radius / 3, range - 1)
                an = an + Math.PI / 3
            Next
        End If
    End Sub
    'Расчитывает расстояние между двумя точками
    Function Dist(ByVal a As Point, ByVal b As Point) As Double
        Return Math.Sqrt(Math.Pow(a.X - b.X, 2) + Math.Pow(a.Y - b.Y, 2))
    End Function

    Function Dist(ByVal x1 As Integer, ByVal y1 As Integer, ByVal x2 As Integer, ByVal y2 As Integer) As Double
        Return Math.Sqrt(Math.Pow(x1 - x2, 2) + Math.Pow(y1 - y2, 2))
    End Function
    'Расчитывает координаты точки, находящейся посередение между точками a и b
    Function Middle(ByVal a As Point, ByVal b As Point) As Point
        ' Averages the coordinates and rounds each to an integer.
        Return New Point(CInt((b.X + a.X) / 2), (b.Y + a.Y) / 2)
    End Function
    'Возвращает наименьшее значение из 2-х чисел
    Function min(ByVal a As Integer, ByVal b As Integer) As Integer
        If a < b Then Return a Else Return b
    End Function
    'Расчитывает координаты точки, находящейся в центре фрактала
    Function Center() As Point
        Return New Point(CInt(Panel1.Width / 2), CInt(Panel1.Height / 2))
    End Function

    ''' <summary>
    ''' NumericUpDown1 means minimum element size, depth, angle or radius depending on the fractal.
    ''' The carpet and Cantor cases leave its Value as it was; NumericUpDown pulls a value outside
    ''' the new range back into it.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Select Case ComboBox1.SelectedItem
            Case "(выберите фрактал)"
                Label1.Hide()
                NumericUpDown1.Hide()
                Label3.Hide()
                NumericUpDown2.Hide()
                Label4.Hide()
                NumericUpDown3.Hide()
            Case "Ковер Серпинского"
                Label1.Show()
                Label1.Text = "Размер минимального" & vbNewLine & "элемента (пикс.)"
                NumericUpDown1.Show()
                NumericUpDown1.Minimum = 1
                NumericUpDown1.Maximum = 200
                Label3.Hide()
                NumericUpDown2.Hide()
                Label4.Hide()
                NumericUpDown3.Hide()
            Case "Множество Кантора"
                Label1.Show()
                Label1.Text = "Размер минимального" & vbNewLine & "элемента (пикс.)"
                NumericUpDown1.Show()
                NumericUpDown1.Minimum = 1
                NumericUpDown1.Maximum = 200
                Label3.Hide()
                NumericUpDown2.Hide()
                Label4.Hide()
                NumericUpDown3.Hide()
            Case "Дерево Пифагора"
                Label1.Show()
                Label1.Text = "Глубина"
                NumericUpDown1.Show()
                NumericUpDown1.Minimum = 1
                NumericUpDown1.Maximum = 18
                NumericUpDown1.Value = 5
                Label3.Show()
                Label3.Text = "Наклон"
                NumericUpDown2.Show()
                NumericUpDown2.Minimum = 20
                NumericUpDown2.Maximum = 70
                NumericUpDown2.Value = 45
                Label4.Hide()
                NumericUpDown3.Hide()
            Case "Треугольник Серпинского"
                Label1.Show()
                Label1.Text = "Размер минимального" & vbNewLine & "элемента (пикс.)"
                NumericUpDown1.Show()
                NumericUpDown1.Minimum = 1
                NumericUpDown1.Maximum = 200
                NumericUpDown1.Value = 10
                Label3.Hide()
                NumericUpDown2.Hide()
                Label4.Hide()
                NumericUpDown3.Hide()
            Case "Снежинка Коха"
                Label1.Show()
                Label1.Text = "Размер минимального" & vbNewLine & "элемента (пикс.)"
                NumericUpDown1.Show()
                NumericUpDown1.Minimum = 1
                NumericUpDown1.Maximum = 200
                NumericUpDown1.Value = 10
                Label3.Hide()
                NumericUpDown2.Hide()
                Label4.Hide()
                NumericUpDown3.Hide()
            Case "Кривая Коха"
                Label1.Show()
                Label1.Text = "Размер минимального" & vbNewLine & "элемента (пикс.)"
                NumericUpDown1.Show()
                NumericUpDown1.Minimum = 1
                NumericUpDown1.Maximum = 200
                NumericUpDown1.Value = 10
                Label3.Hide()
                NumericUpDown2.Hide()
                Label4.Hide()
                NumericUpDown3.Hide()
            Case "Кривая дракона"
                Label1.Show()
                Label1.Text = "Угол"
                NumericUpDown1.Show()
                NumericUpDown1.Minimum = 25
                NumericUpDown1.Maximum = 179
                NumericUpDown1.Value = 90
                Label3.Show()
                Label3.Text = "Порядок ломаной"
                NumericUpDown2.Show()
                NumericUpDown2.Minimum = 0
                NumericUpDown2.Maximum = 18
                NumericUpDown2.Value = 10
                Label4.Hide()
                NumericUpDown3.Hide()
            Case "Круговой фрактал"
                Label1.Show()
                Label1.Text = "Радиус"
                NumericUpDown1.Show()
                NumericUpDown1.Minimum = 10
                ' Half the smaller panel side, so the outer circle fits when centred; a 600×400
                ' panel gives 200, which also becomes the starting value.
                NumericUpDown1.Maximum = min(Panel1.Width, Panel1.Height) / 2
                NumericUpDown1.Value = NumericUpDown1.Maximum
                Label3.Show()
                Label3.Text = "Глубина"
                NumericUpDown2.Show()
                NumericUpDown2.Minimum = 1
                NumericUpDown2.Maximum = 10
                NumericUpDown2.Value = 5
                Label4.Show()
                Label4.Text = "Поворот"
                NumericUpDown3.Show()
                NumericUpDown3.Minimum = 0
                NumericUpDown3.Maximum = 60
                NumericUpDown3.Value = 0
            Case "Кривая Леви"
                Label1.Show()
                Label1.Text = "Угол"
                NumericUpDown1.Show()
                NumericUpDown1.Minimum = 25
                NumericUpDown1.Maximum = 179
                NumericUpDown1.Value = 90
                Label3.Show()
                Label3.Text = "Порядок ломаной"
                NumericUpDown2.Show()
                NumericUpDown2.Minimum = 0
                NumericUpDown2.Maximum = 18
                NumericUpDown2.Value = 10
                Label4.Hide()
                NumericUpDown3.Hide()
        End Select
        ' Clears the panel because the picture no longer matches the new choice.
        If Loaded Then
            g.Clear(Panel1.BackColor)
        End If
    End Sub

    Private Sub ChangeColor()
        ' Alpha 255 keeps the color opaque; each channel is Rnd()·255 rounded to an integer.
        Dim NewColor As Color = Color.FromArgb(255, Rnd() * 255, Rnd() * 255, Rnd() * 255)
        drawBrush.Dispose()
        drawPen.Dispose()
        drawBrush = New SolidBrush(NewColor)
        drawPen = New Pen(NewColor)
    End Sub

    ''' <summary>
    ''' Switching the check box either way resets pen and brush to the color shown in
    ''' ColorIndicator1.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        drawBrush = New SolidBrush(ColorIndicator1.BackColor)
        drawPen = New Pen(ColorIndicator1.BackColor)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        AboutBox1.Show()
    End Sub

    ''' <summary>
    ''' The chosen color is used from the next drawing on; what is already drawn keeps its colors.
    ''' </summary>
    Private Sub ColorIndicator1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorIndicator1.Click
        Dim MyColor As New ColorDialog()
        If (MyColor.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
            Dim NewColor = MyColor.Color
            ColorIndicator1.BackColor = NewColor
            drawBrush = New SolidBrush(NewColor)
            drawPen = New Pen(NewColor)
        End If
    End Sub

    Private Sub ColorIndicator2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorIndicator2.Click
        Dim MyColor As New ColorDialog()
        If (MyColor.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
            Dim NewColor = MyColor.Color
            ColorIndicator2.BackColor = NewColor
            ' g.Clear uses Panel1.BackColor, so the new background also fills each later clear.
            Panel1.BackColor = NewColor
        End If
    End Sub

    ''' <summary>
    ''' Sends Print Screen so the whole screen lands on the clipboard, then copies the requested
    ''' rectangle. The Using block disposes the full screenshot once the cropped copy exists.
    ''' </summary>
    Private Function ScreenRegion(ByVal x As Int32, ByVal y As Int32, ByVal width As Int32, ByVal height As Int32) As Bitmap
        My.Computer.Keyboard.SendKeys("{PRTSC}", True)
        Dim bmpImage As Bitmap = CType(My.Computer.Clipboard.GetImage, Bitmap)
        Dim cropBox As New Rectangle(x, y, width, height)
        Using wholeScreen As Bitmap = bmpImage
            bmpImage = wholeScreen.Clone(cropBox, wholeScreen.PixelFormat)
        End Using
        Return bmpImage
    End Function

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim b1 As Bitmap
        Try
            ' Panel1.Location is relative to the form, so PointToScreen turns it into screen
            ' coordinates for cropping.
            b1 = ScreenRegion(Me.PointToScreen(Panel1.Location).X, Me.PointToScreen(Panel1.Location).Y, Panel1.Width, Panel1.Height)
        Catch ex As Exception
            MsgBox("Произошла ошибка. Скорее всего область фрактала выходит за пределы экрана." & vbNewLine + "Переместите окно и повторите попытку.", MsgBoxStyle.Critical)
            Exit Sub
        End Try
        SaveFileDialog1.Title = "Сохранение изображения фрактала"
        If SaveFileDialog1.ShowDialog = DialogResult.OK Then
            ' The file is written as BMP whatever extension was chosen.
            b1.Save(SaveFileDialog1.FileName, System.Drawing.Imaging.ImageFormat.Bmp)
        End If
        ' The bitmap is disposed whether or not the file was saved.
        b1.Dispose()
    End Sub


End Class
