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

End Interface
