' A panel that draws a square grid of 32-pixel cells with 1-pixel black lines, inset from each
' edge by a glow margin. When GlowStyle is anything other than None, each paint first fills a soft
' glow square at GlowStartPoint and then draws the grid over it. Only setting GlowStyle repaints
' at once, so changes to GlowStartPoint or GlowColor show on the next paint.
Imports System.Drawing.Drawing2D

Public Class Grid
    Inherits Panel

    ''' <summary>
    ''' Cells per row, recomputed from Width on each paint and also used for the horizontal lines,
    ''' so the grid is laid out as square.
    ''' </summary>
    Private _size As Integer
    Private _GlowStyle As GlowStyles
    ''' <summary>
    ''' Margin between the panel edge and the grid border. No property sets it, so it stays 3.
    ''' </summary>
    Private _GlowLength As Integer = 3
    Private _GlowStartPoint As Point
    Private _GlowColor As Color = Color.FromArgb(255, 221, 187, 102)

    Public Enum GlowStyles
        None = 0
        TopLeft = 1
        Top = 2
        TopRight = 3
        Left = 4
        Right = 5
        BottomLeft = 6
        Bottom = 7
        BottomRight = 8
    End Enum

    Public Property GlowStyle() As GlowStyles
        Get
            Return _GlowStyle
        End Get
        Set(ByVal value As GlowStyles)
            _GlowStyle = value
            ' Refresh repaints at once, so a style change shows immediately.
            Refresh()
        End Set
    End Property

    Public Property GlowStartPoint() As Point
        Get
            Return _GlowStartPoint
        End Get
        Set(ByVal value As Point)
            _GlowStartPoint = value
        End Set
    End Property

    Public Property GlowColor() As Color
        Get
            Return _GlowColor
        End Get
        Set(ByVal value As Color)
            _GlowColor = value
        End Set
    End Property

    Private Sub Grid_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Dim n As Integer

        If _GlowStyle <> GlowStyles.None Then
            ' With GlowLength 3 the glow square is 32 + 6 = 38 pixels on a side.
            Using r As New Region(New Rectangle(_GlowStartPoint, New Size(32 + _GlowLength * 2, 32 + _GlowLength * 2)))
                Using gp As New GraphicsPath
                    ' Quarter pies of diameter (GlowLength - 1) * 2 sit at the four corners. They
                    ' are added back to the region after the corner squares are cut out below,
                    ' which rounds the corners.
                    gp.AddPie(New Rectangle(_GlowStartPoint, New Size((_GlowLength - 1) * 2, (_GlowLength - 1) * 2)), 180, 90)
                    gp.CloseFigure()
                    gp.AddPie(New Rectangle(_GlowStartPoint.X + 34, _GlowStartPoint.Y, (_GlowLength - 1) * 2, (_GlowLength - 1) * 2), 0, -90)
                    gp.CloseFigure()
                    gp.AddPie(New Rectangle(_GlowStartPoint.X, _GlowStartPoint.Y + 34, (_GlowLength - 1) * 2, (_GlowLength - 1) * 2), 180, -90)
                    gp.CloseFigure()
                    gp.AddPie(New Rectangle(_GlowStartPoint.X + 34, _GlowStartPoint.Y + 34, (_GlowLength - 1) * 2, (_GlowLength - 1) * 2), 0, 90)
                    gp.CloseFigure()

                    ' Xor cuts a (GlowLength - 1)-pixel square out of each corner. With GlowLength
                    ' 3 the right and bottom cuts start at 36, and the pies at offset 34 span 34
                    ' to 38, so both end on the same edges.
                    r.Xor(New Rectangle(_GlowStartPoint, New Size(_GlowLength - 1, _GlowLength - 1)))
                    r.Xor(New Rectangle(_GlowStartPoint.X + 32 + _GlowLength + 1, _GlowStartPoint.Y, _GlowLength - 1, _GlowLength - 1))
                    r.Xor(New Rectangle(_GlowStartPoint.X, _GlowStartPoint.Y + 32 + _GlowLength + 1, _GlowLength - 1, _GlowLength - 1))
                    r.Xor(New Rectangle(_GlowStartPoint.X + 32 + _GlowLength + 1, _GlowStartPoint.Y + 32 + _GlowLength + 1, _GlowLength - 1, _GlowLength - 1))
                    r.Union(gp)

                End Using
                Using gp As New GraphicsPath
                    gp.AddRectangle(New Rectangle(_GlowStartPoint, New Size(32 + _GlowLength * 2, 32 + _GlowLength * 2)))

                    Using pgb As New PathGradientBrush(gp)
                        pgb.CenterColor = _GlowColor
                        pgb.SurroundColors = New Color() {Color.Transparent}
                        ' FocusScales of 0.7 keeps the full glow colour over the inner 70 percent
                        ' and fades to transparent only near the edge.
                        pgb.FocusScales = New PointF(0.7F, 0.7F)
                        e.Graphics.FillRegion(pgb, r)
                    End Using
                End Using
            End Using
        End If
        ' Cells of 32 pixels plus a 1-pixel line fill the panel inside the glow margin: 116 pixels
        ' give 3 cells.
        _size = (Width - 2 * _GlowLength) \ 33
        ' The width and height are reduced by 1 because DrawRectangle draws one pixel past them.
        e.Graphics.DrawRectangle(Pens.Black, _GlowLength, _GlowLength, Width - 1 - 2 * _GlowLength, Height - 1 - 2 * _GlowLength)
        For n = 1 To _size - 1
            ' Line n falls at 33n + GlowLength, so n = 1 with margin 3 gives x = 36. The lines
            ' stop one pixel inside the border.
            e.Graphics.DrawLine(Pens.Black, (32 * n) + n + _GlowLength, 1 + _GlowLength, (32 * n) + n + _GlowLength, Height - 2 - _GlowLength)
            e.Graphics.DrawLine(Pens.Black, 1 + _GlowLength, (32 * n) + n + _GlowLength, Width - 2 - _GlowLength, (32 * n) + n + _GlowLength)
        Next n

    End Sub

End Class
