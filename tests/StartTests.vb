''' <summary>
''' Runs the program and checks the start window it opens, then checks Complex arithmetic. Every
''' open form is hidden and the default Form0 reset first, so the single visible form the timer
''' finds is the new start window. The timer disposes itself, records that form and closes it; the
''' test relies on that close letting Run return before the title, labels and single borders are
''' asserted.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub ProgramOpensTheStartWindowWithItsTwoPanels()
        For Each open In Application.OpenForms.Cast(Of Form)().ToList()
            open.Hide()
        Next
        FractalDrawer.My.Forms.Form0 = Nothing
        Dim shown As Form = Nothing
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                timer.Dispose()
                shown = Application.OpenForms.Cast(Of Form)().Single(Function(f) f.Visible)
                shown.Close()
            End Sub
        timer.Start()
        FractalDrawer.My.Application.Run({})
        Dim start = Assert.IsType(Of FractalDrawer.Form0)(shown)
        Assert.Equal("NordeVel Fractal Drawer Pro", start.Text)
        Assert.Equal({"Геометрические фракталы", "L-системы"}, {start.Label1.Text, start.Label2.Text})
        Assert.Equal(BorderStyle.FixedSingle, start.Panel1.BorderStyle)
        Assert.Equal(BorderStyle.FixedSingle, start.Panel2.BorderStyle)
    End Sub

    <Fact>
    Public Sub ComplexArithmetic()
        Dim z As New FractalDrawer.Complex(3, 2)
        Dim sqr = z.Sqr
        ' (3 + 2i) squared is 9 − 4 + 12i, giving 5 + 12i.
        Assert.Equal({5.0, 12.0}, {sqr.X, sqr.Y})
        Dim sum = z.Add(New FractalDrawer.Complex(1, 2), New FractalDrawer.Complex(3, 4))
        Assert.Equal({4.0, 6.0}, {sum.X, sum.Y})
        ' Product uses only its arguments: (1 + 2i)(3 + 4i) = 3 − 8 + (4 + 6)i = −5 + 10i.
        Dim product = z.Product(New FractalDrawer.Complex(1, 2), New FractalDrawer.Complex(3, 4))
        Assert.Equal({-5.0, 10.0}, {product.X, product.Y})
        Dim shifted = z.AddReal(New FractalDrawer.Complex(1.5), 2)
        ' AddReal adds 2 to the real part of 1.5 + 0i, giving 3.5.
        Assert.Equal({3.5, 0.0}, {shifted.X, shifted.Y})
    End Sub
End Class
