''' <summary>
''' The frame of a ladder node: Red for the current node, Blue for a dragged node not yet placed,
''' Blank for any other.
''' </summary>
Public Enum Enum_NodeColor
    Red
    Blue
    Blank
End Enum
