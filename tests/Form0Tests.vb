Imports FractalDrawer.My

Public Class Form0Tests

    <Fact>
    Public Sub PanelsOpenTheirWindowsUntilTheyClose()
        ' Form1 must become visible with Panel1 sunk, and closing Form1 must return Panel1 to a
        ' single border.
        ClickOn(Forms.Form0.Panel1)
        Assert.True(Forms.Form1.Visible)
        Assert.Equal(BorderStyle.Fixed3D, Forms.Form0.Panel1.BorderStyle)
        Forms.Form1.Close()
        Assert.Equal(BorderStyle.FixedSingle, Forms.Form0.Panel1.BorderStyle)

        ' Clicking Label2 instead of Panel2 checks that the label shares the panel's handler.
        ClickOn(Forms.Form0.Label2)
        Assert.True(Forms.Form2.Visible)
        Assert.Equal(BorderStyle.Fixed3D, Forms.Form0.Panel2.BorderStyle)
        Forms.Form2.Close()
        Assert.Equal(BorderStyle.FixedSingle, Forms.Form0.Panel2.BorderStyle)
    End Sub

    <Fact>
    Public Sub Button3OpensTheAboutBoxAndOkClosesIt()
        Front(Forms.Form1)
        Forms.Form1.Button3.PerformClick()
        Assert.True(Forms.AboutBox1.Visible)
        ' Passes only while the form's ProductVersion prints the same as the Version that
        ' AboutBox1_Load formats.
        Assert.Equal("Версия " & Forms.AboutBox1.ProductVersion, Forms.AboutBox1.LabelVersion.Text)
        Forms.AboutBox1.OKButton.PerformClick()
        Assert.False(Forms.AboutBox1.Visible)
    End Sub
End Class
