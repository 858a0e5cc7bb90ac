''' <summary>
''' Glass colours in calm cyan and blue tones.
''' </summary>
Public Class CalmCyan
    Inherits GlassColorSet

    ''' <summary>
    ''' Hands GlassColorSet this fixed table, whose state subs then choose the row that the colour
    ''' properties read.
    ''' </summary>
    Public Sub New()
        ' Rows follow IGlassColor.States order and columns are top, bottom, border and text, and
        ' GlowButton fills a vertical gradient from column 0 to column 1.
        MyBase.New(New Color(,) {
            {Color.FromArgb(165, 230, 250), Color.FromArgb(40, 150, 200), Color.FromArgb(20, 90, 140), Color.White},
            {Color.FromArgb(205, 245, 255), Color.FromArgb(85, 195, 240), Color.FromArgb(40, 125, 175), Color.White},
            {Color.FromArgb(95, 170, 200), Color.FromArgb(15, 95, 140), Color.FromArgb(10, 60, 100), Color.Gainsboro},
            {Color.FromArgb(225, 230, 230), Color.FromArgb(180, 185, 185), Color.FromArgb(150, 155, 155), Color.Gray}})
    End Sub

End Class
