''' <summary>
''' Glass colours in red tones.
''' </summary>
Public Class DiamondRed
    Inherits GlassColorSet

    ''' <summary>
    ''' The table has the same shape as CalmCyan's, so GlowButton can take either set as its
    ''' Renderer.
    ''' </summary>
    Public Sub New()
        ' Four rows of four colours each; a missing row or column would make a colour property
        ' throw IndexOutOfRangeException for that state.
        MyBase.New(New Color(,) {
            {Color.FromArgb(250, 170, 170), Color.FromArgb(200, 30, 40), Color.FromArgb(130, 10, 20), Color.White},
            {Color.FromArgb(255, 210, 210), Color.FromArgb(235, 75, 85), Color.FromArgb(160, 30, 40), Color.White},
            {Color.FromArgb(200, 100, 100), Color.FromArgb(140, 10, 20), Color.FromArgb(90, 0, 10), Color.Gainsboro},
            {Color.FromArgb(230, 220, 220), Color.FromArgb(185, 175, 175), Color.FromArgb(155, 145, 145), Color.Gray}})
    End Sub

End Class
