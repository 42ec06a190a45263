' Stand-in for Microsoft.VisualBasic.PowerPacks, which can't be had here: only the members that
' Form2's designer uses. The container stays hidden, since a visible child window would hide what
' Form2 draws on its parent, and paints the ovals' outlines in its parent's Paint instead.
Namespace Microsoft.VisualBasic.PowerPacks

    Public MustInherit Class Shape
        Public Property Location As Point
        Public Property Size As Size
        Public Property Name As String
    End Class

    Public Class OvalShape
        Inherits Shape
    End Class

    Public Class ShapeContainer
        Inherits Control

        Public ReadOnly Property Shapes As New List(Of Shape)

        Public Sub New()
            Visible = False
        End Sub

        Protected Overrides Sub OnParentChanged(ByVal e As EventArgs)
            MyBase.OnParentChanged(e)
            If Parent IsNot Nothing Then AddHandler Parent.Paint, AddressOf PaintShapes
        End Sub

        Private Sub PaintShapes(ByVal sender As Object, ByVal e As PaintEventArgs)
            For Each oval In Shapes.OfType(Of OvalShape)()
                e.Graphics.DrawEllipse(Pens.Black, New Rectangle(Location + CType(oval.Location, Size), oval.Size))
            Next
        End Sub
    End Class
End Namespace
