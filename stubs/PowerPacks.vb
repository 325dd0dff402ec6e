' Stand-in for Microsoft.VisualBasic.PowerPacks (not to be had on this machine): a ShapeContainer
' control that draws the LineShapes added to it, with the members the designers set.
Namespace Global.Microsoft.VisualBasic.PowerPacks

    Public MustInherit Class Shape
        Public Property Name As String
    End Class

    Public Class LineShape
        Inherits Shape
        Public Property X1 As Integer
        Public Property X2 As Integer
        Public Property Y1 As Integer
        Public Property Y2 As Integer
    End Class

    Public Class ShapeContainer
        Inherits System.Windows.Forms.UserControl

        Public ReadOnly Property Shapes As New List(Of Shape)

        Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
            MyBase.OnPaint(e)
            For Each line As LineShape In Shapes.OfType(Of LineShape)()
                e.Graphics.DrawLine(System.Drawing.Pens.Black, line.X1, line.Y1, line.X2, line.Y2)
            Next
        End Sub
    End Class

End Namespace
