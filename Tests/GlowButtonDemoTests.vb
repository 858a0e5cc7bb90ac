''' <summary>
''' The jobs of the Glow Button Demo and of the GlowingButton library that it uses, driven through a
''' shown Form1 the way the pointer and the form's buttons drive it.
''' </summary>
Public Class GlowButtonDemoTests
    Implements IDisposable

    Private ReadOnly _Form As New Form1

    Public Sub New()
        _Form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _Form.Dispose()
    End Sub

    Private ReadOnly Property Grid1() As Grid
        Get
            Return DirectCast(_Form.Controls("Grid1"), Grid)
        End Get
    End Property

    Private Function Numbered(ByVal n As Integer) As GlowButton
        Return DirectCast(Grid1.Controls("GlowButton" & n), GlowButton)
    End Function

    ''' <summary>
    ''' Calls a protected On... method of the control, as a pointer event or a repaint would.
    ''' </summary>
    Private Shared Sub Raise(ByVal c As Control, ByVal method As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, New Object() {e})
    End Sub

    Private Shared Function Painted(ByVal c As Control) As Bitmap
        Dim image As New Bitmap(c.Width, c.Height)
        Using g As Graphics = Graphics.FromImage(image)
            Raise(c, "OnPaint", New PaintEventArgs(g, c.ClientRectangle))
        End Using
        Return image
    End Function

    Private Shared Function Down() As MouseEventArgs
        Return New MouseEventArgs(MouseButtons.Left, 1, 17, 17, 0)
    End Function

    Private Shared Sub AssertNear(ByVal expected As Color, ByVal actual As Color)
        Assert.True(Math.Abs(CInt(expected.A) - actual.A) < 24 AndAlso Math.Abs(CInt(expected.R) - actual.R) < 24 AndAlso Math.Abs(CInt(expected.G) - actual.G) < 24 AndAlso Math.Abs(CInt(expected.B) - actual.B) < 24, expected.ToString() & " <> " & actual.ToString())
    End Sub

    ''' <summary>
    ''' Near a button's bottom-left corner, clear of its Text, the glass shows its bottom colour.
    ''' </summary>
    Private Shared Function BottomColour(ByVal b As GlowButton) As Color
        Return Painted(b).GetPixel(3, b.Height - 4)
    End Function

    ''' <summary>
    ''' The column (X) and row (Y) of glow button n in the 3 x 3 grid, as Form1 lays them out.
    ''' </summary>
    Private Shared Function Cell(ByVal n As Integer) As Point
        Return New Point((n - 1) Mod 3, (n - 1) \ 3)
    End Function

    <Fact>
    Public Sub Start_ShowsTheGridOfNineCalmCyanGlowButtonsAndTheFourButtons()
        Assert.True(_Form.Visible)
        Assert.Equal("Glow Button Demo", _Form.Text)
        Assert.Equal(9, Grid1.Controls.Count)
        For n As Integer = 1 To 9
            Assert.Equal(CStr(n), Numbered(n).Text)
            Assert.IsType(Of CalmCyan)(Numbered(n).Renderer)
        Next
        For Each name As String In {"Original", "Alternate", "Pattern 1", "Pattern 2"}
            Assert.Contains(_Form.Controls.Cast(Of Control)(), Function(c) c.Text = name)
        Next
    End Sub

    ''' <summary>
    ''' Each neighbour gets the Layer of its side or corner that faces the hovered button (Layer2
    ''' top-left to Layer9 bottom-right, reading order) and the hovered button's LayerColor; Grid1
    ''' glows at the hovered button's place unless it is the centre. Leaving undoes both.
    ''' </summary>
    <Theory>
    <InlineData(1), InlineData(2), InlineData(3), InlineData(4), InlineData(5), InlineData(6), InlineData(7), InlineData(8), InlineData(9)>
    Public Sub HoverAndLeave_LightTheNeighboursSidesFacingTheButtonAndTheGrid(ByVal hovered As Integer)
        Dim h As GlowButton = Numbered(hovered)
        Raise(h, "OnMouseEnter", EventArgs.Empty)
        For n As Integer = 1 To 9
            Dim dx As Integer = Cell(hovered).X - Cell(n).X
            Dim dy As Integer = Cell(hovered).Y - Cell(n).Y
            Dim facing As Integer = (dy + 1) * 3 + dx + 1
            If n = hovered OrElse Math.Abs(dx) > 1 OrElse Math.Abs(dy) > 1 Then
                Assert.Equal(GlowButton.LayerStatus.NotSet, Numbered(n).Layer)
            Else
                Assert.Equal(CType(If(facing > 4, facing + 1, facing + 2), GlowButton.LayerStatus), Numbered(n).Layer)
                Assert.Equal(h.LayerColor, Numbered(n).LayerColor)
            End If
        Next
        If hovered = 5 Then
            Assert.Equal(Grid.GlowStyles.None, Grid1.GlowStyle)
        Else
            Assert.Equal(CType(If(hovered > 5, hovered - 1, hovered), Grid.GlowStyles), Grid1.GlowStyle)
            Assert.Equal(h.LayerColor, Grid1.GlowColor)
            Assert.Equal(New Point(h.Left - 7, h.Top - 7), Grid1.GlowStartPoint)
        End If

        Raise(h, "OnMouseLeave", EventArgs.Empty)
        For n As Integer = 1 To 9
            Assert.Equal(GlowButton.LayerStatus.NotSet, Numbered(n).Layer)
        Next
        Assert.Equal(Grid.GlowStyles.None, Grid1.GlowStyle)
    End Sub

    <Fact>
    Public Sub Press_PaintsPressedWhileDownAndHighlightedAfter()
        Dim b As GlowButton = Numbered(5)
        Dim normal As Color = BottomColour(b)
        Raise(b, "OnMouseEnter", EventArgs.Empty)
        Dim highlighted As Color = BottomColour(b)
        Raise(b, "OnMouseDown", Down())
        Dim pressed As Color = BottomColour(b)
        Dim colours As New CalmCyan
        colours.PressedState()
        AssertNear(colours.BottomColor, pressed)
        Assert.Equal(3, {normal, highlighted, pressed}.Distinct().Count())
        Raise(b, "OnMouseUp", Down())
        Assert.Equal(highlighted, BottomColour(b))
    End Sub

    ''' <summary>
    ''' Original, Alternate, Pattern 1 and Pattern 2, each pressed after the other three, leave
    ''' the glow buttons 1 to 9 in CalmCyan (C) or DiamondRed (D), painted in that set's colours.
    ''' </summary>
    <Theory>
    <InlineData("Original", "CCCCCCCCC")>
    <InlineData("Alternate", "DDDDDDDDD")>
    <InlineData("Pattern 1", "CDCDDDCDC")>
    <InlineData("Pattern 2", "DCDCDCDCD")>
    Public Sub ColourSetButtons_GiveEachGlowButtonItsSet(ByVal pressed As String, ByVal sets As String)
        Dim buttons = _Form.Controls.OfType(Of Button)()
        For Each other As Button In buttons.Where(Function(c) c.Text <> pressed)
            other.PerformClick()
        Next
        buttons.Single(Function(c) c.Text = pressed).PerformClick()
        For n As Integer = 1 To 9
            Dim colours As IGlassColor = If(sets(n - 1) = "C"c, CType(New CalmCyan, IGlassColor), New DiamondRed)
            Assert.IsType(colours.GetType(), Numbered(n).Renderer)
            colours.NormalState()
            AssertNear(colours.BottomColor, BottomColour(Numbered(n)))
        Next
    End Sub

    ''' <summary>
    ''' Hovering the centre layers all eight others: each glows on the side or corner facing the
    ''' centre and not on the opposite one.
    ''' </summary>
    <Fact>
    Public Sub Layer_GlowsOnTheNamedSideOnly()
        Dim plain(9) As Bitmap
        For n As Integer = 1 To 9
            plain(n) = Painted(Numbered(n))
        Next
        Raise(Numbered(5), "OnMouseEnter", EventArgs.Empty)
        For n As Integer = 1 To 9
            If n = 5 Then Continue For
            Dim dx As Integer = Cell(5).X - Cell(n).X
            Dim dy As Integer = Cell(5).Y - Cell(n).Y
            Dim b As GlowButton = Numbered(n)
            Dim facing As New Point(b.Width \ 2 + (b.Width \ 2 - 3) * dx, b.Height \ 2 + (b.Height \ 2 - 3) * dy)
            Dim opposite As New Point(b.Width - 1 - facing.X, b.Height - 1 - facing.Y)
            Dim lit As Bitmap = Painted(b)
            Assert.NotEqual(plain(n).GetPixel(facing.X, facing.Y), lit.GetPixel(facing.X, facing.Y))
            Assert.Equal(plain(n).GetPixel(opposite.X, opposite.Y), lit.GetPixel(opposite.X, opposite.Y))
        Next
    End Sub

    <Fact>
    Public Sub NewRendererLayerOrState_RepaintTheButton()
        Dim b As GlowButton = Numbered(1)
        Dim repaints As Integer
        AddHandler b.Invalidated, Sub() repaints += 1
        b.Renderer = New DiamondRed
        Assert.Equal(1, repaints)
        b.Layer = GlowButton.LayerStatus.Layer9
        Assert.Equal(2, repaints)
        Raise(b, "OnMouseDown", Down())
        Assert.Equal(3, repaints)
    End Sub

    <Fact>
    Public Sub Disabled_PaintsTheRenderersDisabledColours()
        Dim b As GlowButton = Numbered(1)
        Dim normal As Color = BottomColour(b)
        b.Enabled = False
        Dim colours As New CalmCyan
        colours.DisabledState()
        AssertNear(colours.BottomColor, BottomColour(b))
        Assert.NotEqual(normal, BottomColour(b))
    End Sub

    ''' <summary>
    ''' Grid1 (glow margin 3) has its border 3 pixels in and lines at 36 and 69; hovering button 1
    ''' puts the glow, centred 19 pixels past its start point, and leaving takes it off.
    ''' </summary>
    <Fact>
    Public Sub Grid_DrawsBorderAndCellLinesAndTheGlowOnlyWhileStyled()
        Raise(Numbered(1), "OnMouseEnter", EventArgs.Empty)
        Dim lit As Bitmap = Painted(Grid1)
        For Each x As Integer In {3, 36, 69, Grid1.Width - 4}
            Assert.Equal(Color.Black.ToArgb(), lit.GetPixel(x, 90).ToArgb())
        Next
        For Each y As Integer In {3, 36, 69, Grid1.Height - 4}
            Assert.Equal(Color.Black.ToArgb(), lit.GetPixel(90, y).ToArgb())
        Next
        Assert.Equal(0, lit.GetPixel(90, 90).A)
        Dim glow As Point = Grid1.GlowStartPoint + New Size(19, 19)
        AssertNear(Numbered(1).LayerColor, lit.GetPixel(glow.X, glow.Y))

        Raise(Numbered(1), "OnMouseLeave", EventArgs.Empty)
        Assert.Equal(0, Painted(Grid1).GetPixel(glow.X, glow.Y).A)
    End Sub

End Class
