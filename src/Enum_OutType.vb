''' <summary>
''' What an OUT node of the ladder does. The values are the F-codes listed in PLC_OUT_Node.vb
''' (F0000 Set ... F0028 assignment).
''' </summary>
Public Enum Enum_OutType
    [Set] = 0
    Reset = 1
    Toggle = 2
    Drive = 12
    IncCounter = 13
    DecCounter = 14
    ResetCounter = 15
    DO_Delay = 17
    TriggerFunc = 18
    RecoverAlarm = 19
    Para = 28
End Enum
