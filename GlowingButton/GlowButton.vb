Imports System.Drawing.Drawing2D

''' <summary>
''' Glass button painted in its renderer's colours for its state, its Text centred and, while Layer
''' is set, a glow of LayerColor coming in from the side or corner that Layer names.
''' </summary>
Public Class GlowButton
    Inherits Control

    Private _Renderer As IGlassColor
    Private _Layer As LayerStatus
    Private _LayerColor As Color
    Private _State As IGlassColor.States

    ''' <summary>
    ''' The side or corner of this button that faces a hovered neighbour, in reading order round
    ''' the button: Layer2 top-left, Layer3 top, Layer4 top-right, Layer5 left, Layer6 right,
    ''' Layer7 bottom-left, Layer8 bottom and Layer9 bottom-right.
    ''' </summary>
    Public Enum LayerStatus
        NotSet = 0
        Layer2 = 2
        Layer3 = 3
        Layer4 = 4
        Layer5 = 5
        Layer6 = 6
        Layer7 = 7
        Layer8 = 8
        Layer9 = 9
    End Enum

    Public Sub New()
        ' Form1's designer code sets BackColor to Transparent, which a plain Control refuses.
        SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer, True)
    End Sub

    Public Property Renderer() As IGlassColor
        Get
            Return _Renderer
        End Get
        Set(ByVal value As IGlassColor)
            _Renderer = value
            Invalidate()
        End Set
    End Property

    Public Property Layer() As LayerStatus
        Get
            Return _Layer
        End Get
        Set(ByVal value As LayerStatus)
            _Layer = value
            Invalidate()
        End Set
    End Property

    Public Property LayerColor() As Color
        Get
            Return _LayerColor
        End Get
        Set(ByVal value As Color)
            _LayerColor = value
            Invalidate()
        End Set
    End Property

    Private Sub SetState(ByVal state As IGlassColor.States)
        _State = state
        Invalidate()
    End Sub

    Protected Overrides Sub OnMouseEnter(ByVal e As EventArgs)
        SetState(IGlassColor.States.Highlighted)
        MyBase.OnMouseEnter(e)
    End Sub

    Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
        SetState(IGlassColor.States.Normal)
        MyBase.OnMouseLeave(e)
    End Sub

    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        SetState(IGlassColor.States.Pressed)
        MyBase.OnMouseDown(e)
    End Sub

    Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
        SetState(IGlassColor.States.Highlighted)
        MyBase.OnMouseUp(e)
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Select Case If(Enabled, _State, IGlassColor.States.Disabled)
            Case IGlassColor.States.Normal
                _Renderer.NormalState()
            Case IGlassColor.States.Highlighted
                _Renderer.HighlightState()
            Case IGlassColor.States.Pressed
                _Renderer.PressedState()
            Case Else
                _Renderer.DisabledState()
        End Select

        Dim g As Graphics = e.Graphics
        g.SmoothingMode = SmoothingMode.AntiAlias
        Using body As New GraphicsPath
            ' A rounded rectangle, its corners arcs of radius 6.
            body.AddArc(0, 0, 12, 12, 180, 90)
            body.AddArc(Width - 13, 0, 12, 12, 270, 90)
            body.AddArc(Width - 13, Height - 13, 12, 12, 0, 90)
            body.AddArc(0, Height - 13, 12, 12, 90, 90)
            body.CloseFigure()
            g.SetClip(body, CombineMode.Intersect)

            Using fill As New LinearGradientBrush(ClientRectangle, _Renderer.TopColor, _Renderer.BottomColor, LinearGradientMode.Vertical)
                g.FillRectangle(fill, ClientRectangle)
            End Using
            ' The glass shine over the upper half.
            Dim shine As New Rectangle(0, 0, Width, Height \ 2)
            Using fill As New LinearGradientBrush(shine, Color.FromArgb(170, Color.White), Color.FromArgb(40, Color.White), LinearGradientMode.Vertical)
                g.FillRectangle(fill, shine)
            End Using

            If _Layer <> LayerStatus.NotSet Then
                ' Layer2 to Layer9 are the cells round the centre of a 3 x 3 grid in reading order;
                ' the glow fades out from that cell's point on the button's edge.
                Dim cell As Integer = _Layer - 2
                If cell >= 4 Then cell += 1
                Dim x As Integer = (cell Mod 3) * Width \ 2
                Dim y As Integer = (cell \ 3) * Height \ 2
                Using glow As New GraphicsPath
                    glow.AddEllipse(x - Width * 3 \ 4, y - Height * 3 \ 4, Width * 3 \ 2, Height * 3 \ 2)
                    Using fill As New PathGradientBrush(glow)
                        fill.CenterColor = _LayerColor
                        fill.SurroundColors = New Color() {Color.Transparent}
                        g.FillPath(fill, glow)
                    End Using
                End Using
            End If

            g.ResetClip()
            Using border As New Pen(_Renderer.BorderColor)
                g.DrawPath(border, body)
            End Using
        End Using
        TextRenderer.DrawText(g, Text, Font, ClientRectangle, _Renderer.TextColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        MyBase.OnPaint(e)
    End Sub

End Class
