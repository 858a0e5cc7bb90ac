' Drives a 3x3 grid of GlowButtons held by Grid1. Hovering a button pulls its edge and corner
' neighbours into numbered layers and copies the hovered button's LayerColor onto them. For every
' button except the centre one, hovering also aims Grid1's glow at it, and leaving undoes the
' layers and the glow. The Layer value a neighbour gets depends only on where it sits relative to
' the hovered button, and each MouseEnter/MouseLeave pair touches the same set of buttons. Four
' extra buttons swap the renderer objects that decide the buttons' color set, either for the whole
' grid or in fixed patterns.
Imports GlowingButton

Public Class Form1

    ''' <summary>
    ''' Neighbour layers follow one fixed table used by all nine MouseEnter handlers: top-left 9,
    ''' top 8, top-right 7, left 6, right 5, bottom-left 4, bottom 3, bottom-right 2. Button 1 is
    ''' the top-left corner, so only its right (2), bottom (4) and bottom-right (5) neighbours
    ''' exist, giving Layer5, Layer3 and Layer2. The hovered button itself is never given a Layer.
    ''' </summary>
    Private Sub GlowButton1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GlowButton1.MouseEnter

            'Notice, next three buttons have the same "Layer Color" so their layers are merged.
            'Each button also casts a dynamic glow onto the grid. You can see it is set to same color as the button...
            GlowButton2.Layer = GlowButton.LayerStatus.Layer5	'top layer
            GlowButton4.Layer = GlowButton.LayerStatus.Layer3	'middle layer
            GlowButton5.Layer = GlowButton.LayerStatus.Layer2	'bottom layer

            'set the other buttons (in same merged layers) to same color
            GlowButton2.LayerColor = Me.GlowButton1.LayerColor
            GlowButton4.LayerColor = Me.GlowButton1.LayerColor
            GlowButton5.LayerColor = Me.GlowButton1.LayerColor

            Grid1.GlowColor = Me.GlowButton1.LayerColor 'set the glow color to the same as the layer color.
            ' Location is measured in the client coordinates of the button's parent, so a button
            ' at (30, 30) yields a start point of (23, 23), and moving the button moves the glow
            ' origin with it.
            Grid1.GlowStartPoint = New Point(Me.GlowButton1.Location.X - 7, Me.GlowButton1.Location.Y - 7)   'glow point is a little above and left of button
            ' Each hovered button uses its own GlowStyles value, named for its place in the grid,
            ' so TopLeft is button 1 and BottomRight is button 9.
            Grid1.GlowStyle = Grid.GlowStyles.TopLeft    'do it.

    End Sub

    ''' <summary>
    ''' Resets exactly the three buttons that the MouseEnter handler layered. The LayerColor values
    ''' it copied are left in place and only change when another hover copies over them.
    ''' </summary>
    Private Sub GlowButton1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles GlowButton1.MouseLeave

        GlowButton2.Layer = GlowButton.LayerStatus.NotSet
        GlowButton4.Layer = GlowButton.LayerStatus.NotSet
        GlowButton5.Layer = GlowButton.LayerStatus.NotSet

        ' None turns off the glow that the matching MouseEnter switched on. Every MouseLeave that
        ' clears a glow has a MouseEnter that set one.
        Grid1.GlowStyle = Grid.GlowStyles.None

    End Sub

    ''' <summary>
    ''' Button 2 is top-middle: button 1 is to its left (6), 3 to its right (5), 4 bottom-left (4),
    ''' 5 below (3) and 6 bottom-right (2), matching the direction table in GlowButton1_MouseEnter.
    ''' </summary>
    Private Sub GlowButton2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GlowButton2.MouseEnter

        GlowButton1.Layer = GlowButton.LayerStatus.Layer6
        GlowButton3.Layer = GlowButton.LayerStatus.Layer5
        GlowButton4.Layer = GlowButton.LayerStatus.Layer4
        GlowButton5.Layer = GlowButton.LayerStatus.Layer3
        GlowButton6.Layer = GlowButton.LayerStatus.Layer2

        ' GlowButton2.LayerColor may itself have been overwritten by an earlier hover. After
        ' hovering button 1, button 2 holds button 1's color, so hovering 2 next spreads button
        ' 1's color to these five buttons.
        GlowButton1.LayerColor = Me.GlowButton2.LayerColor
        GlowButton3.LayerColor = Me.GlowButton2.LayerColor
        GlowButton4.LayerColor = Me.GlowButton2.LayerColor
        GlowButton5.LayerColor = Me.GlowButton2.LayerColor
        GlowButton6.LayerColor = Me.GlowButton2.LayerColor

        Grid1.GlowColor = Me.GlowButton2.LayerColor
        Grid1.GlowStartPoint = New Point(Me.GlowButton2.Location.X - 7, Me.GlowButton2.Location.Y - 7)
        Grid1.GlowStyle = Grid.GlowStyles.Top

    End Sub

    ''' <summary>
    ''' Resets the same five buttons as GlowButton2_MouseEnter; a button left out here would keep
    ''' its layer after the pointer leaves.
    ''' </summary>
    Private Sub GlowButton2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles GlowButton2.MouseLeave

        GlowButton1.Layer = GlowButton.LayerStatus.NotSet
        GlowButton3.Layer = GlowButton.LayerStatus.NotSet
        GlowButton4.Layer = GlowButton.LayerStatus.NotSet
        GlowButton5.Layer = GlowButton.LayerStatus.NotSet
        GlowButton6.Layer = GlowButton.LayerStatus.NotSet

        Grid1.GlowStyle = Grid.GlowStyles.None

    End Sub

    ''' <summary>
    ''' Button 3 is top-right: 2 to its left (6), 5 bottom-left (4), 6 below (3).
    ''' </summary>
    Private Sub GlowButton3_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GlowButton3.MouseEnter

        GlowButton2.Layer = GlowButton.LayerStatus.Layer6
        GlowButton5.Layer = GlowButton.LayerStatus.Layer4
        GlowButton6.Layer = GlowButton.LayerStatus.Layer3

        GlowButton2.LayerColor = Me.GlowButton3.LayerColor
        GlowButton5.LayerColor = Me.GlowButton3.LayerColor
        GlowButton6.LayerColor = Me.GlowButton3.LayerColor

        Grid1.GlowColor = Me.GlowButton3.LayerColor
        Grid1.GlowStartPoint = New Point(Me.GlowButton3.Location.X - 7, Me.GlowButton3.Location.Y - 7)
        Grid1.GlowStyle = Grid.GlowStyles.TopRight

    End Sub

    Private Sub GlowButton3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles GlowButton3.MouseLeave

        GlowButton2.Layer = GlowButton.LayerStatus.NotSet
        GlowButton5.Layer = GlowButton.LayerStatus.NotSet
        GlowButton6.Layer = GlowButton.LayerStatus.NotSet

        Grid1.GlowStyle = Grid.GlowStyles.None

    End Sub

    ''' <summary>
    ''' Button 4 is middle-left: 1 above (8), 2 top-right (7), 5 right (5), 7 below (3), 8
    ''' bottom-right (2).
    ''' </summary>
    Private Sub GlowButton4_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GlowButton4.MouseEnter

        GlowButton1.Layer = GlowButton.LayerStatus.Layer8
        GlowButton2.Layer = GlowButton.LayerStatus.Layer7
        GlowButton5.Layer = GlowButton.LayerStatus.Layer5
        GlowButton7.Layer = GlowButton.LayerStatus.Layer3
        GlowButton8.Layer = GlowButton.LayerStatus.Layer2

        GlowButton1.LayerColor = Me.GlowButton4.LayerColor
        GlowButton2.LayerColor = Me.GlowButton4.LayerColor
        GlowButton5.LayerColor = Me.GlowButton4.LayerColor
        GlowButton7.LayerColor = Me.GlowButton4.LayerColor
        GlowButton8.LayerColor = Me.GlowButton4.LayerColor

        Grid1.GlowColor = Me.GlowButton4.LayerColor
        Grid1.GlowStartPoint = New Point(Me.GlowButton4.Location.X - 7, Me.GlowButton4.Location.Y - 7)
        Grid1.GlowStyle = Grid.GlowStyles.Left

    End Sub

    Private Sub GlowButton4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles GlowButton4.MouseLeave

        GlowButton1.Layer = GlowButton.LayerStatus.NotSet
        GlowButton2.Layer = GlowButton.LayerStatus.NotSet
        GlowButton5.Layer = GlowButton.LayerStatus.NotSet
        GlowButton7.Layer = GlowButton.LayerStatus.NotSet
        GlowButton8.Layer = GlowButton.LayerStatus.NotSet

        Grid1.GlowStyle = Grid.GlowStyles.None

    End Sub

    ''' <summary>
    ''' The centre button has all eight neighbours, so this is the only handler that uses every
    ''' value from Layer9 down to Layer2. It never touches Grid1: no glow color, start point or
    ''' style is set.
    ''' </summary>
    Private Sub GlowButton5_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GlowButton5.MouseEnter

        GlowButton1.Layer = GlowButton.LayerStatus.Layer9
        GlowButton2.Layer = GlowButton.LayerStatus.Layer8
        GlowButton3.Layer = GlowButton.LayerStatus.Layer7
        GlowButton4.Layer = GlowButton.LayerStatus.Layer6
        GlowButton6.Layer = GlowButton.LayerStatus.Layer5
        GlowButton7.Layer = GlowButton.LayerStatus.Layer4
        GlowButton8.Layer = GlowButton.LayerStatus.Layer3
        GlowButton9.Layer = GlowButton.LayerStatus.Layer2

        GlowButton1.LayerColor = Me.GlowButton5.LayerColor
        GlowButton2.LayerColor = Me.GlowButton5.LayerColor
        GlowButton3.LayerColor = Me.GlowButton5.LayerColor
        GlowButton4.LayerColor = Me.GlowButton5.LayerColor
        GlowButton6.LayerColor = Me.GlowButton5.LayerColor
        GlowButton7.LayerColor = Me.GlowButton5.LayerColor
        GlowButton8.LayerColor = Me.GlowButton5.LayerColor
        GlowButton9.LayerColor = Me.GlowButton5.LayerColor

    End Sub

    ''' <summary>
    ''' No GlowStyle reset is needed, since GlowButton5_MouseEnter changes nothing on Grid1.
    ''' </summary>
    Private Sub GlowButton5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles GlowButton5.MouseLeave

        GlowButton1.Layer = GlowButton.LayerStatus.NotSet
        GlowButton2.Layer = GlowButton.LayerStatus.NotSet
        GlowButton3.Layer = GlowButton.LayerStatus.NotSet
        GlowButton4.Layer = GlowButton.LayerStatus.NotSet
        GlowButton6.Layer = GlowButton.LayerStatus.NotSet
        GlowButton7.Layer = GlowButton.LayerStatus.NotSet
        GlowButton8.Layer = GlowButton.LayerStatus.NotSet
        GlowButton9.Layer = GlowButton.LayerStatus.NotSet


    End Sub

    ''' <summary>
    ''' Button 6 is middle-right: 2 top-left (9), 3 above (8), 5 left (6), 8 bottom-left (4), 9
    ''' below (3).
    ''' </summary>
    Private Sub GlowButton6_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GlowButton6.MouseEnter

        GlowButton2.Layer = GlowButton.LayerStatus.Layer9
        GlowButton3.Layer = GlowButton.LayerStatus.Layer8
        GlowButton5.Layer = GlowButton.LayerStatus.Layer6
        GlowButton8.Layer = GlowButton.LayerStatus.Layer4
        GlowButton9.Layer = GlowButton.LayerStatus.Layer3

        GlowButton2.LayerColor = Me.GlowButton6.LayerColor
        GlowButton3.LayerColor = Me.GlowButton6.LayerColor
        GlowButton5.LayerColor = Me.GlowButton6.LayerColor
        GlowButton8.LayerColor = Me.GlowButton6.LayerColor
        GlowButton9.LayerColor = Me.GlowButton6.LayerColor

        Grid1.GlowColor = Me.GlowButton6.LayerColor
        Grid1.GlowStartPoint = New Point(Me.GlowButton6.Location.X - 7, Me.GlowButton6.Location.Y - 7)
        ' Right belongs to button 6; button 5, the centre, sets no glow.
        Grid1.GlowStyle = Grid.GlowStyles.Right

    End Sub

    Private Sub GlowButton6_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles GlowButton6.MouseLeave

        GlowButton2.Layer = GlowButton.LayerStatus.NotSet
        GlowButton3.Layer = GlowButton.LayerStatus.NotSet
        GlowButton5.Layer = GlowButton.LayerStatus.NotSet
        GlowButton8.Layer = GlowButton.LayerStatus.NotSet
        GlowButton9.Layer = GlowButton.LayerStatus.NotSet

        Grid1.GlowStyle = Grid.GlowStyles.None

    End Sub

    ''' <summary>
    ''' Button 7 is bottom-left: 4 above (8), 5 top-right (7), 8 right (5).
    ''' </summary>
    Private Sub GlowButton7_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GlowButton7.MouseEnter

        GlowButton4.Layer = GlowButton.LayerStatus.Layer8
        GlowButton5.Layer = GlowButton.LayerStatus.Layer7
        GlowButton8.Layer = GlowButton.LayerStatus.Layer5

        GlowButton4.LayerColor = Me.GlowButton7.LayerColor
        GlowButton5.LayerColor = Me.GlowButton7.LayerColor
        GlowButton8.LayerColor = Me.GlowButton7.LayerColor

        Grid1.GlowColor = Me.GlowButton7.LayerColor
        Grid1.GlowStartPoint = New Point(Me.GlowButton7.Location.X - 7, Me.GlowButton7.Location.Y - 7)
        Grid1.GlowStyle = Grid.GlowStyles.BottomLeft

    End Sub

    Private Sub GlowButton7_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles GlowButton7.MouseLeave

        GlowButton4.Layer = GlowButton.LayerStatus.NotSet
        GlowButton5.Layer = GlowButton.LayerStatus.NotSet
        GlowButton8.Layer = GlowButton.LayerStatus.NotSet

        Grid1.GlowStyle = Grid.GlowStyles.None

    End Sub

    ''' <summary>
    ''' Button 8 is bottom-middle: 4 top-left (9), 5 above (8), 6 top-right (7), 7 left (6), 9 right
    ''' (5).
    ''' </summary>
    Private Sub GlowButton8_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GlowButton8.MouseEnter

        GlowButton4.Layer = GlowButton.LayerStatus.Layer9
        GlowButton5.Layer = GlowButton.LayerStatus.Layer8
        GlowButton6.Layer = GlowButton.LayerStatus.Layer7
        GlowButton7.Layer = GlowButton.LayerStatus.Layer6
        GlowButton9.Layer = GlowButton.LayerStatus.Layer5

        GlowButton4.LayerColor = Me.GlowButton8.LayerColor
        GlowButton5.LayerColor = Me.GlowButton8.LayerColor
        GlowButton6.LayerColor = Me.GlowButton8.LayerColor
        GlowButton7.LayerColor = Me.GlowButton8.LayerColor
        GlowButton9.LayerColor = Me.GlowButton8.LayerColor

        Grid1.GlowColor = Me.GlowButton8.LayerColor
        Grid1.GlowStartPoint = New Point(Me.GlowButton8.Location.X - 7, Me.GlowButton8.Location.Y - 7)
        Grid1.GlowStyle = Grid.GlowStyles.Bottom


    End Sub

    Private Sub GlowButton8_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles GlowButton8.MouseLeave

        GlowButton4.Layer = GlowButton.LayerStatus.NotSet
        GlowButton5.Layer = GlowButton.LayerStatus.NotSet
        GlowButton6.Layer = GlowButton.LayerStatus.NotSet
        GlowButton7.Layer = GlowButton.LayerStatus.NotSet
        GlowButton9.Layer = GlowButton.LayerStatus.NotSet

        Grid1.GlowStyle = Grid.GlowStyles.None

    End Sub

    ''' <summary>
    ''' Button 9 is bottom-right: 5 top-left (9), 6 above (8), 8 left (6).
    ''' </summary>
    Private Sub GlowButton9_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GlowButton9.MouseEnter

        GlowButton5.Layer = GlowButton.LayerStatus.Layer9
        GlowButton6.Layer = GlowButton.LayerStatus.Layer8
        GlowButton8.Layer = GlowButton.LayerStatus.Layer6

        GlowButton5.LayerColor = Me.GlowButton9.LayerColor
        GlowButton6.LayerColor = Me.GlowButton9.LayerColor
        GlowButton8.LayerColor = Me.GlowButton9.LayerColor

        Grid1.GlowColor = Me.GlowButton9.LayerColor
        Grid1.GlowStartPoint = New Point(Me.GlowButton9.Location.X - 7, Me.GlowButton9.Location.Y - 7)
        Grid1.GlowStyle = Grid.GlowStyles.BottomRight

    End Sub

    ''' <summary>
    ''' Mirrors GlowButton9_MouseEnter: the same three neighbours go back to NotSet and the glow is
    ''' cleared.
    ''' </summary>
    Private Sub GlowButton9_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles GlowButton9.MouseLeave

        GlowButton5.Layer = GlowButton.LayerStatus.NotSet
        GlowButton6.Layer = GlowButton.LayerStatus.NotSet
        GlowButton8.Layer = GlowButton.LayerStatus.NotSet

        Grid1.GlowStyle = Grid.GlowStyles.None

    End Sub

    ''' <summary>
    ''' The loop variable is typed GlowButton, so every control in Grid1 must be a GlowButton or the
    ''' implicit conversion fails at run time. Each button gets its own new CalmCyan instance rather
    ''' than one shared object.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim g As GlowButton
        For Each g In Me.Grid1.Controls
            g.Renderer = New CalmCyan 'Changes the color set the buttons use
        Next

    End Sub

    ''' <summary>
    ''' Walks the grid the same way as Button1_Click but with DiamondRed. Whichever of these two
    ''' handlers runs last decides the color set for the whole grid, until Button3 or Button4
    ''' overrides individual buttons.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Dim g As GlowButton
        For Each g In Me.Grid1.Controls
            g.Renderer = New DiamondRed 'Changes the color set the buttons use
        Next

    End Sub

    ''' <summary>
    ''' Names the nine buttons directly instead of looping over Grid1.Controls. The corners 1, 3, 7
    ''' and 9 get CalmCyan and the cross 2, 4, 5, 6 and 8 gets DiamondRed.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Me.GlowButton1.Renderer = New CalmCyan
        Me.GlowButton2.Renderer = New DiamondRed
        Me.GlowButton3.Renderer = New CalmCyan
        Me.GlowButton4.Renderer = New DiamondRed
        Me.GlowButton5.Renderer = New DiamondRed
        Me.GlowButton6.Renderer = New DiamondRed
        Me.GlowButton7.Renderer = New CalmCyan
        Me.GlowButton8.Renderer = New DiamondRed
        Me.GlowButton9.Renderer = New CalmCyan

    End Sub

    ''' <summary>
    ''' Alternates by button number: the odd buttons 1, 3, 5, 7 and 9 get DiamondRed and the even
    ''' ones 2, 4, 6 and 8 get CalmCyan, giving a checkerboard over the 3x3 grid.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        Me.GlowButton1.Renderer = New DiamondRed
        Me.GlowButton2.Renderer = New CalmCyan
        Me.GlowButton3.Renderer = New DiamondRed
        Me.GlowButton4.Renderer = New CalmCyan
        Me.GlowButton5.Renderer = New DiamondRed
        Me.GlowButton6.Renderer = New CalmCyan
        Me.GlowButton7.Renderer = New DiamondRed
        Me.GlowButton8.Renderer = New CalmCyan
        Me.GlowButton9.Renderer = New DiamondRed

    End Sub

End Class
