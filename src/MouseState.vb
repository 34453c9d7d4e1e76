''' <summary>
''' Four byte-sized mouse states, numbered 0 to 3 in declaration order.
''' </summary>
Enum MouseState As Byte
    None = 0
    Over = 1
    Down = 2
    Block = 3
End Enum
