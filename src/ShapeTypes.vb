''' <summary>
''' Four drawing shape kinds, numbered 0 to 3: freehand, line, rectangle, circle.
''' </summary>
Public Enum ShapeTypes

    FreeHand = 0
    Line = 1
    Rectangle = 2
    Circle = 3

End Enum
