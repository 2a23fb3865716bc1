' Stand-in for the Visual Basic PowerPacks line shapes that K33.Designer.vb uses: a container
' control that draws its LineShapes.

Public Class ShapeContainer
    Inherits Control

    Public ReadOnly Property Shapes As New List(Of Shape)

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        For Each shape As Shape In Shapes
            shape.Draw(e.Graphics)
        Next
    End Sub
End Class

Public MustInherit Class Shape
    Public Property Name As String
    Friend MustOverride Sub Draw(ByVal graphics As Graphics)
End Class

Public Class LineShape
    Inherits Shape
    Public Property X1 As Integer
    Public Property Y1 As Integer
    Public Property X2 As Integer
    Public Property Y2 As Integer

    Friend Overrides Sub Draw(ByVal graphics As Graphics)
        graphics.DrawLine(Pens.Black, X1, Y1, X2, Y2)
    End Sub
End Class
