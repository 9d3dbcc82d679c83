''' <summary>
''' The kind of a condition node. A node restored from a logic row is a Leaf.
''' </summary>
Public Enum Enum_NodeType
    Leaf
End Enum
