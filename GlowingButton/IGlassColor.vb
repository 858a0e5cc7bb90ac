Public Interface IGlassColor

    ''' <summary>
    ''' Four appearance states; each has a matching method below.
    ''' </summary>
    Enum States
        Normal = 0
        Highlighted = 1
        Pressed = 2
        Disabled = 3
    End Enum

    Sub NormalState()
    Sub HighlightState()
    Sub PressedState()
    Sub DisabledState()

    ''' <summary>
    ''' Colours of the state that the last of the subs above set, read by GlowButton as it paints.
    ''' </summary>
    ReadOnly Property TopColor() As Color
    ReadOnly Property BottomColor() As Color
    ReadOnly Property BorderColor() As Color
    ReadOnly Property TextColor() As Color

End Interface
