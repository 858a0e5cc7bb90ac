''' <summary>
''' What the colour sets share: each state sub selects that state's row of the set's colour table,
''' which the colour properties then return.
''' </summary>
Public MustInherit Class GlassColorSet
    Implements IGlassColor

    ''' <summary>
    ''' One row a state, in IGlassColor.States order; the columns are the top, bottom, border and
    ''' text colours.
    ''' </summary>
    Private ReadOnly _Colors As Color(,)
    Private _State As IGlassColor.States

    Protected Sub New(ByVal colors As Color(,))
        _Colors = colors
    End Sub

    Public ReadOnly Property TopColor() As Color Implements IGlassColor.TopColor
        Get
            Return _Colors(_State, 0)
        End Get
    End Property

    Public ReadOnly Property BottomColor() As Color Implements IGlassColor.BottomColor
        Get
            Return _Colors(_State, 1)
        End Get
    End Property

    Public ReadOnly Property BorderColor() As Color Implements IGlassColor.BorderColor
        Get
            Return _Colors(_State, 2)
        End Get
    End Property

    Public ReadOnly Property TextColor() As Color Implements IGlassColor.TextColor
        Get
            Return _Colors(_State, 3)
        End Get
    End Property

    Public Sub NormalState() Implements IGlassColor.NormalState
        _State = IGlassColor.States.Normal
    End Sub

    Public Sub HighlightState() Implements IGlassColor.HighlightState
        _State = IGlassColor.States.Highlighted
    End Sub

    Public Sub PressedState() Implements IGlassColor.PressedState
        _State = IGlassColor.States.Pressed
    End Sub

    Public Sub DisabledState() Implements IGlassColor.DisabledState
        _State = IGlassColor.States.Disabled
    End Sub

End Class
