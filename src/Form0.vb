''' <summary>
''' Start window: clicking either panel or its label gives the panel a sunken 3D border and shows
''' Form1 or Form2 respectively.
''' </summary>
Public Class Form0

    Private Sub Panel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel1.Click, Label1.Click
        Panel1.BorderStyle = BorderStyle.Fixed3D
        Form1.Show()
    End Sub

    Private Sub Panel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel2.Click, Label2.Click
        Panel2.BorderStyle = BorderStyle.Fixed3D
        Form2.Show()
    End Sub
End Class
