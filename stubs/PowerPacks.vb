' Stand-in for Microsoft.VisualBasic.PowerPacks, which is not to be had here: only the shapes and
' members that the form's Designer file calls. The ShapeContainer lies behind the form's controls
' and paints its rectangles and lines.
Namespace Global.Microsoft.VisualBasic.PowerPacks

    ''' <summary>
    ''' Only three fill styles are defined here, while the PowerPacks enum also has the other hatch
    ''' patterns, from Percent05 on.
    ''' </summary>
    Public Enum FillStyle
        Transparent
        Solid
        Percent50
    End Enum

    Public MustInherit Class Shape
        Public Property Name As String
        Public Property BorderColor As Color = SystemColors.WindowText
        Public Property BorderWidth As Integer = 1

        Friend MustOverride Sub Paint(ByVal g As Graphics)
    End Class

    Public Class RectangleShape
        Inherits Shape
        Public Property BorderStyle As DashStyle = DashStyle.Solid
        Public Property BackColor As Color
        Public Property FillColor As Color = Color.Black
        Public Property FillGradientColor As Color
        Public Property FillStyle As FillStyle = FillStyle.Transparent
        Public Property Location As Point
        Public Property Size As Size

        Friend Overrides Sub Paint(ByVal g As Graphics)
            Dim Bounds As New Rectangle(Location, Size)
            If FillStyle = FillStyle.Solid Then
                Using Brush As New SolidBrush(FillColor)
                    g.FillRectangle(Brush, Bounds)
                End Using
            ElseIf FillStyle = FillStyle.Percent50 Then
                Using Brush As New HatchBrush(HatchStyle.Percent50, FillColor, Color.Transparent)
                    g.FillRectangle(Brush, Bounds)
                End Using
            End If
            Using Pen As New Pen(BorderColor, BorderWidth)
                Pen.DashStyle = BorderStyle
                g.DrawRectangle(Pen, Bounds)
            End Using
        End Sub
    End Class

    Public Class LineShape
        Inherits Shape
        Public Property X1 As Integer
        Public Property Y1 As Integer
        Public Property X2 As Integer
        Public Property Y2 As Integer

        Friend Overrides Sub Paint(ByVal g As Graphics)
            Using Pen As New Pen(BorderColor, BorderWidth)
                g.DrawLine(Pen, X1, Y1, X2, Y2)
            End Using
        End Sub
    End Class

    ''' <summary>
    ''' Shapes here are only painted, and unlike the PowerPacks ones they raise no click or mouse
    ''' events.
    ''' </summary>
    Public Class ShapeContainer
        Inherits Control
        Public ReadOnly Property Shapes As New List(Of Shape)

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each Item As Shape In Shapes
                Item.Paint(e.Graphics)
            Next
        End Sub
    End Class
End Namespace
