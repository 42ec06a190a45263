Imports System

Public Class Form2
    ''' <summary>
    ''' The first pass saves positions in p; the second pass saves them in x and y.
    ''' </summary>
    Public Structure State
        Dim p As Point ' координаты точки
        Dim a As Double ' угол поворота
        Dim x As Double ' координаты точки (для стека)
        Dim y As Double
    End Structure
    Dim g As Graphics 'Объявляем графический объект для рисования в панели.
    Dim DrawPen As Pen = New Pen(Color.Black) 'Объявляем перо для рисования линий.
    Dim startPoint As Point 'Координаты стартовой точки
    Dim stack() As State ' стек состояний 
    Dim last As Integer ' индекс последнего элемента стека 

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim Axiom = TextBox1.Text.ToLower ' Считываем аксиому
        Dim depth As Decimal = NumericUpDown3.Value 'Определяем значение глубины изменения рекурсии
        ' Depth 0 skips this loop, so the axiom is drawn as typed. Each pass applies the enabled
        ' rules in order 1, 2, 3.
        For i = 1 To depth 'Цикл, отвечающий за глубину изменения
            If (CheckBox1.Checked And TextBox1_1.Text.Length > 0) Then 'Если чекбокс 1 включен и позиция правила 1 длиннее 0 символов, то применяем первое правило
                ' Targets are matched in lower case and replacements are written in upper case, so
                ' later rules in the same pass cannot match text an earlier rule just produced.
                ' Characters without case, such as "+", are not protected this way. Example: with
                ' f => f+f, "f" becomes "F+F" here, then "f+f" at the end of the pass.
                Axiom = Axiom.Replace(TextBox1_1.Text.ToLower, TextBox1_2.Text.ToUpper) 'Заменяем элемент из 1 текстбокса на элемент из 2 текстбокса (Перевод в верхний и обратно для того, чтобы выделить то, что заменилось)
            End If

            If (CheckBox2.Checked And TextBox2_1.Text.Length > 0) Then 'Если чекбокс 2 включен и позиция правила 2 длиннее 0 символов, то применяем второе правило
                Axiom = Axiom.Replace(TextBox2_1.Text.ToLower, TextBox2_2.Text.ToUpper) 'Заменяем элемент из 1 текстбокса на элемент из 2 текстбокса (Перевод в верхний и обратно для того, чтобы выделить то, что заменилось)
            End If

            If (CheckBox3.Checked And TextBox3_1.Text.Length > 0) Then 'Если чекбокс 3 включен и позиция правила 3 длиннее 0 символов, то применяем третье правило
                Axiom = Axiom.Replace(TextBox3_1.Text.ToLower, TextBox3_2.Text.ToUpper) 'Заменяем элемент из 1 текстбокса на элемент из 2 текстбокса (Перевод в верхний и обратно для того, чтобы выделить то, что заменилось)
            End If
            ' Lowering again lets the next pass match everything, including the text produced in
            ' this pass.
            Axiom = Axiom.ToLower ' Переводим в нижний для дальнейшей обработки
        Next
        ' Converts degrees to radians: 90 gives PI/2. The angle control allows 0 to 180 in steps
        ' of 0.5.
        DrawSystem(Axiom, Math.PI * (NumericUpDown1.Value / 180))
    End Sub
    Public Function Grow(ByVal code As String) As String
        Grow = code.Replace(TextBox1_1.Text.ToLower, TextBox1_2.Text.ToLower)
    End Function


    ''' <summary>
    ''' Two passes over the same string. The first traces the path with a step of 20 to find its
    ''' bounding box. The second scales the path to the panel and draws it. Unknown characters are
    ''' ignored.
    ''' </summary>
    Public Sub DrawSystem(ByVal code As String, ByVal angleStep As Double)
        Dim TurtleSize As Double = 20 'Создаем константу для размера шага
        Dim startP As New Point(0, 0)
        Dim angle As Double = 0.0 'Задаем начальный угол
        If g IsNot Nothing Then g.Dispose()
        g = Panel1.CreateGraphics() 'Берем Панель1 в качестве объекта для рисования
        last = 0
        ' No code nests deeper than its length, and index 0 stays unused.
        ReDim stack(code.Length)
        '''''''' поиск минимальных и максимальных координат
        Dim minx As Double = 0
        Dim maxx As Double = 0
        Dim miny As Double = 0
        Dim maxy As Double = 0
        For i = 0 To code.Length - 1 'пробегаемся по всем символам кода
            Select Case code(i)
                Case "f"c, "g"c  'движение вперед
                    ' Screen Y grows downward, so sin is subtracted to make "+" turn
                    ' counterclockwise. Point holds whole numbers, so each step of the first pass
                    ' is rounded.
                    startP = New Point(startP.X + TurtleSize * Math.Cos(angle), startP.Y - TurtleSize * Math.Sin(angle))
                    ' град в радианы = PI * угол / 180
                Case "b"c 'движение назад
                    startP = New Point(startP.X - TurtleSize * Math.Cos(angle), startP.Y + TurtleSize * Math.Sin(angle))
                    'угол при движении назад = угол при движении вперед
                Case "+"c 'поворот налево
                    angle += angleStep
                Case "-"c 'поворот направо
                    angle -= angleStep
                Case "["c ' помещаем в стек текущее состояния
                    last += 1 ' увеличиваем индекс
                    ' Index 0 is never filled, so last = 0 means the stack is empty.
                    stack(last).p = startP
                    stack(last).a = angle
                Case "]"c
                    ' An unmatched "]" stops the build before anything is cleared or drawn. The
                    ' second pass has no such check because the first pass stops first.
                    If last = 0 Then  ' фатальная ошибка 
                        MessageBox.Show("Fatal Error", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub 'выходим 
                    End If
                    ' восстанавливаем состояние
                    startP = stack(last).p
                    angle = stack(last).a
                    last -= 1 ' уменьшаем индекс 
            End Select
            If startP.X < minx Then
                minx = startP.X 'координата X меньше ? запоминаем
            End If
            If startP.Y < miny Then
                miny = startP.Y 'координата Y меньше ? запоминаем
            End If
            If startP.X > maxx Then
                maxx = startP.X 'координата X больше ? запоминаем
            End If
            If startP.Y > maxy Then
                maxy = startP.Y 'координата Y больше ? запоминаем
            End If
        Next
        'вычисляем коэффициент увеличения
        Dim zoom As Double = Math.Max((maxx - minx) / Panel1.Width, (maxy - miny) / Panel1.Height)
        TurtleSize /= zoom
        ' minx and miny start at 0 and only decrease, so the starting pixel is never negative. A
        ' minimum of -200 becomes 200 / zoom.
        minx /= -zoom
        miny /= -zoom
        ' The second pass reuses the stack, so it starts from empty here.
        last = 0 'Отдаем ссылку на первый подстановочный символ начальной точки фрактальной подстановки
        g.Clear(Panel1.BackColor)
        ' Сдвигаем черепашку в начальные кооридинаты и обнуляем угол
        angle = 0
        For i = 0 To code.Length - 1 'пробегаемся по всем символам кода
            Select Case code(i)
                Case "f"c  ' шаг вперед 
                    Dim nextx, nexty As Double
                    nextx = minx + TurtleSize * Math.Cos(angle)
                    nexty = miny - TurtleSize * Math.Sin(angle)
                    g.DrawLine(DrawPen, New Point(minx, miny), New Point(nextx, nexty))
                    minx = nextx
                    miny = nexty
                ' In the first pass "g" counts toward the bounds like "f", but here it moves
                ' without drawing.
                Case "g"c
                    minx += TurtleSize * Math.Cos(angle)
                    miny -= TurtleSize * Math.Sin(angle)
                Case "b"c ' Шаг назад
                    minx -= TurtleSize * Math.Cos(angle)
                    miny += TurtleSize * Math.Sin(angle)
                Case "+"c ' поворот налево
                    angle += angleStep
                Case "-"c ' поворот направо
                    angle -= angleStep
                Case "["c ' запоминаем координаты в стеке
                    last += 1
                    ' Positions are stored as Double here, so a branch returns to the unrounded
                    ' point.
                    stack(last).x = minx
                    stack(last).y = miny
                    stack(last).a = angle
                Case "]"c
                    minx = stack(last).x
                    miny = stack(last).y
                    angle = stack(last).a
                    last -= 1 ' уменьшаем индекс 
            End Select
        Next
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        TextBox1_1.Enabled = sender.checked
        TextBox1_2.Enabled = sender.checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        TextBox2_1.Enabled = sender.checked
        TextBox2_2.Enabled = sender.checked
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        TextBox3_1.Enabled = sender.checked
        TextBox3_2.Enabled = sender.checked
    End Sub

    Private Sub Form2_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Form0.Panel2.BorderStyle = BorderStyle.FixedSingle
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Process.Start("http://lsystems-catalog.example/index/l_systems_catalog/0-48", "") ' команда на открытие страницы
    End Sub
    Private Sub PanelColor1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PanelColor1.Click
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            PanelColor1.BackColor = ColorDialog1.Color
            ' The panel colour is what the next build clears to.
            Panel1.BackColor = ColorDialog1.Color
        End If
    End Sub

    Private Sub PanelColor2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PanelColor2.Click
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            PanelColor2.BackColor = ColorDialog1.Color
            DrawPen.Dispose()
            DrawPen = New Pen(ColorDialog1.Color)
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim Img As Bitmap
        Try
            Img = Me.ScreenRegion(Me.PointToScreen(Me.Panel1.Location).X, Me.PointToScreen(Me.Panel1.Location).Y, Me.Panel1.Width, Me.Panel1.Height)
        Catch ex As Exception
            MsgBox("Произошла ошибка. Скорее всего область фрактала выходит за пределы экрана." + vbCrLf + "Переместите окно и повторите попытку.", MsgBoxStyle.Critical)
            Exit Sub
        End Try

        SaveFileDialog1.Title = "Сохранение изображения фрактала"
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Img.Save(SaveFileDialog1.FileName)
        End If
        Img.Dispose()

    End Sub


    Private Function ScreenRegion(ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer) As Bitmap
        Dim img As Bitmap
        ' The screenshot goes through the clipboard and replaces its contents.
        My.Computer.Keyboard.SendKeys("{PRTSC}", True)
        Dim tempimg = My.Computer.Clipboard.GetImage()
        img = tempimg
        Using tempimg
            img = img.Clone(New Rectangle(x, y, width, height), img.PixelFormat)
        End Using
        Return img
    End Function
End Class
