' Stand-in for the Visual Basic Power Packs shapes (Microsoft.VisualBasic.PowerPacks), which no
' registry serves here and Mono lacks: only the members that mainForm.Designer.vb calls. The
' container is a control that paints its rectangles and lines.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.PowerPacks

    Public Enum FillStyle
        Transparent
        Solid
    End Enum

    Public MustInherit Class Shape
        Public Property Name As String
        Public Property BorderColor As Color = Color.Black
        Public Property Enabled As Boolean = True

        Friend MustOverride Sub Draw(ByVal g As Graphics)
        Friend MustOverride Sub Scale(ByVal factor As SizeF)
    End Class

    Public Class RectangleShape
        Inherits Shape
        ''' <summary>
        ''' BorderStyle is only stored: Draw always strokes a solid one-pixel border, unlike the
        ''' Power Packs RectangleShape, which draws its border in this dash style.
        ''' </summary>
        Public Property BorderStyle As DashStyle
        Public Property FillColor As Color = Color.White
        Public Property FillStyle As FillStyle = FillStyle.Transparent
        Public Property SelectionColor As Color
        Public Property Location As Point
        Public Property Size As Size

        Friend Overrides Sub Draw(ByVal g As Graphics)
            Dim bounds As New Rectangle(Location, Size)
            If FillStyle = FillStyle.Solid Then
                Using brush As New SolidBrush(FillColor)
                    g.FillRectangle(brush, bounds)
                End Using
            End If
            Using pen As New Pen(BorderColor)
                g.DrawRectangle(pen, bounds)
            End Using
        End Sub

        Friend Overrides Sub Scale(ByVal factor As SizeF)
            Location = New Point(CInt(Location.X * factor.Width), CInt(Location.Y * factor.Height))
            Size = New Size(CInt(Size.Width * factor.Width), CInt(Size.Height * factor.Height))
        End Sub
    End Class

    Public Class LineShape
        Inherits Shape
        Public Property X1 As Integer
        Public Property Y1 As Integer
        Public Property X2 As Integer
        Public Property Y2 As Integer

        Friend Overrides Sub Draw(ByVal g As Graphics)
            Using pen As New Pen(BorderColor)
                g.DrawLine(pen, X1, Y1, X2, Y2)
            End Using
        End Sub

        Friend Overrides Sub Scale(ByVal factor As SizeF)
            X1 = CInt(X1 * factor.Width)
            X2 = CInt(X2 * factor.Width)
            Y1 = CInt(Y1 * factor.Height)
            Y2 = CInt(Y2 * factor.Height)
        End Sub
    End Class

    Public Class ShapeContainer
        Inherits Control

        Public ReadOnly Property Shapes As New List(Of Shape)

        ' The form scales its controls to the screen's font; the shapes follow the container.
        Protected Overrides Sub ScaleControl(ByVal factor As SizeF, ByVal specified As BoundsSpecified)
            MyBase.ScaleControl(factor, specified)
            For Each item As Shape In Shapes
                item.Scale(factor)
            Next
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each item As Shape In Shapes
                item.Draw(e.Graphics)
            Next
        End Sub
    End Class

End Namespace
