Imports FractalDrawer.My

Public Class Form2Tests

    Public Sub New()
        ' Resets the default Form2 so each test begins with fresh boxes and colours.
        Forms.Form2 = Nothing
    End Sub

    Private Shared Function Build(ByVal axiom As String, ByVal rule As String, ByVal angle As Decimal, ByVal depth As Decimal) As Bitmap
        Dim form = Forms.Form2
        Front(form)
        form.TextBox1.Text = axiom
        ' Rule 1's two boxes take the text on either side of "=>"; "=>" alone leaves both empty,
        ' and text without "=>" goes into both, since parts(0) and parts.Last are then the same.
        Dim parts = rule.Split({"=>"}, StringSplitOptions.None)
        form.TextBox1_1.Text = parts(0)
        form.TextBox1_2.Text = parts.Last
        form.NumericUpDown1.Value = angle
        form.NumericUpDown3.Value = depth
        form.Button1.PerformClick()
        Return Shot(form.Panel1)
    End Function

    Private Shared Function Inked(ByVal picture As Bitmap, ByVal x As Integer, ByVal y As Integer) As Boolean
        ' The ink is read from PanelColor2 at each call, so it follows any colour picked during
        ' the test.
        Return Near(picture, New Point(x, y), Forms.Form2.PanelColor2.BackColor)
    End Function

    <Fact>
    Public Sub ABuildDrawsTheRuleScaledInTheLineColourOverTheBackground()
        Dim form = Forms.Form2
        Front(form)
        ' The swatch at (0, 84) becomes the line colour in PanelColor2 and the swatch at (25, 15)
        ' the background in PanelColor1, which the panel must take.
        PickColour(New Point(0, 84))
        ClickOn(form.PanelColor2)
        PickColour(New Point(25, 15))
        ClickOn(form.PanelColor1)
        Dim ink = form.PanelColor2.BackColor, paper = form.Panel1.BackColor
        Assert.Equal(form.PanelColor1.BackColor, paper)
        Assert.NotEqual(Color.Black.ToArgb, ink.ToArgb)
        Assert.NotEqual(Color.White.ToArgb, paper.ToArgb)

        Dim picture = Build("f", "f=>f+f-f-f+f", 90, 2)
        Assert.Equal(picture.Width * picture.Height, Count(picture, ink) + Count(picture, paper))
        ' Nine steps wide and four high, so the baseline lies four ninths of the width down, its
        ' middle is open, and the second pass's small bumps rise from it.
        Dim w = form.Panel1.Width
        Assert.True(Inked(picture, 0, 4 * w \ 9) And Inked(picture, picture.Width - 1, 4 * w \ 9) And Inked(picture, w \ 2, 0))
        ' For w = 540 this is (60, 210), 30 pixels above the baseline at 240.
        Assert.True(Inked(picture, w \ 9, 7 * w \ 18))
        ' The baseline's middle must stay paper.
        Assert.Equal(paper.ToArgb, picture.GetPixel(w \ 2, 4 * w \ 9).ToArgb)
    End Sub

    <Fact>
    Public Sub ABranchComesBackAndDepthZeroDrawsTheAxiomAsTyped()
        ' At depth 0 the axiom is drawn unrewritten: a step, a branch down from the middle to w/2
        ' deep, then a step on from the middle.
        Dim picture = Build("f[-f]f", "f=>f+f", 90, 0)
        Dim w = Forms.Form2.Panel1.Width
        Assert.True(Inked(picture, w \ 4, 0) And Inked(picture, w \ 2, w \ 4) And Inked(picture, 3 * w \ 4, 0))
        ' Had the pen stayed at the branch's end, the last step would ink this point.
        Assert.False(Inked(picture, 3 * w \ 4, w \ 2))
    End Sub

    <Fact>
    Public Sub RulesTwoAndThreeApplyOnlyWhenCheckedAndFilled()
        Dim form = Forms.Form2
        Dim h = form.Panel1.Height
        ' Each tuple holds one extra rule's checkbox and its two boxes.
        For Each rule In {(form.CheckBox2, form.TextBox2_1, form.TextBox2_2), (form.CheckBox3, form.TextBox3_1, form.TextBox3_2)}
            rule.Item1.Checked = True
            Assert.True(rule.Item2.Enabled And rule.Item3.Enabled)
            rule.Item2.Text = "f"
            rule.Item3.Text = "f-f"
            ' Rule 1 is checked but empty, so only this rule turns the line down.
            Assert.True(Inked(Build("f", "=>", 90, 1), h, h \ 2))
            rule.Item1.Checked = False
            Assert.False(rule.Item2.Enabled Or rule.Item3.Enabled)
            ' Unchecked, the rule is ignored and the line no longer turns down through this point.
            Assert.False(Inked(Build("f", "=>", 90, 1), h, h \ 2))
        Next
    End Sub

    <Fact>
    Public Sub AnUnmatchedBracketShowsFatalErrorAndDrawsNothing()
        Dim w = Forms.Form2.Panel1.Width
        ' A valid one-step build inks the top middle, giving something that the failed build must
        ' clear.
        Assert.True(Inked(Build("f", "=>", 90, 0), w \ 2, 0))
        Dim message As String = Nothing
        ' The build waits on the modal box, so its text is read and OK pressed from a timer.
        Answer(Sub(box)
                   message = MessageOf(box)
                   Press(box, "OK")
               End Sub)
        Build("f]", "=>", 90, 0)
        Assert.Equal("Fatal Error", message)
        ' DoEvents lets the panel repaint before it is read back.
        Application.DoEvents()
        Assert.False(Inked(Shot(Forms.Form2.Panel1), w \ 2, 0))
    End Sub

    <Fact>
    Public Sub GrowAppliesRuleOneInLowerCase()
        Forms.Form2.TextBox1_1.Text = "F"
        Forms.Form2.TextBox1_2.Text = "F-G"
        ' Rule 1's sides are lowered to f and f-g, each f becomes f-g, and the + is kept.
        Assert.Equal("f-g+f-g", Forms.Form2.Grow("f+f"))
    End Sub
End Class
