Imports System.Windows.Forms

Partial Module Initial_Value

    ''' <summary>
    ''' Kind of action channel stored in ActionType. Numbering starts at 1, so a slot that
    ''' HGM_Action_Init leaves unset (0) matches none of them.
    ''' </summary>
    Public Enum EnumActionType As Byte
        SW = 1
        ANALOG = 2
        CONTROL = 3
        LED = 4
        LOGICKEY = 5
    End Enum

    Public Sub HGM_Action_Init()

        ' Upper bound 3343 gives indices 0 to 3343; entries 0-31 and 3328-3343 stay 0.
        ReDim Define.ActionType(3343)

        For i As Integer = 32 To 832 - 1
            Define.ActionType(i) = CByte(EnumActionType.SW)
        Next

        For i As Integer = 832 To 1632 - 1
            Define.ActionType(i) = CByte(EnumActionType.ANALOG)
        Next

        For i As Integer = 1632 To 2432 - 1
            Define.ActionType(i) = CByte(EnumActionType.CONTROL)
        Next

        For i As Integer = 2432 To 3232 - 1
            Define.ActionType(i) = CByte(EnumActionType.LED)
        Next

        ' This group spans 96 channels, the others 800 each.
        For i As Integer = 3232 To 3328 - 1
            Define.ActionType(i) = CByte(EnumActionType.LOGICKEY)
        Next

    End Sub

End Module
