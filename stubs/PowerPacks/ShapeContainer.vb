' Stand-in for Microsoft.VisualBasic.PowerPacks (ShapeContainer, Shape, LineShape), which no
' package registry serves. It holds only the members the program's designers set: the container is
' a plain control that draws its line shapes with their colour, width and dash style.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.PowerPacks

    Public MustInherit Class Shape
        Public Property Name As String
        Public Property Enabled As Boolean = True
        Public Property BorderColor As Color = SystemColors.WindowText
        Public Property BorderStyle As DashStyle = DashStyle.Solid
        Public Property BorderWidth As Integer = 1

        Friend MustOverride Sub Draw(ByVal g As Graphics)
    End Class

    Public Class LineShape
        Inherits Shape
        Public Property X1 As Integer
        Public Property Y1 As Integer
        Public Property X2 As Integer
        Public Property Y2 As Integer

        Friend Overrides Sub Draw(ByVal g As Graphics)
            Using pero As New Pen(BorderColor, BorderWidth)
                pero.DashStyle = BorderStyle
                g.DrawLine(pero, X1, Y1, X2, Y2)
            End Using
        End Sub
    End Class

    Public Class ShapeCollection
        Inherits List(Of Shape)
    End Class

    Public Class ShapeContainer
        Inherits Control

        Public ReadOnly Property Shapes As New ShapeCollection

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each tvar As Shape In Shapes
                tvar.Draw(e.Graphics)
            Next
        End Sub
    End Class

End Namespace
