''' <summary>
''' The condition of a logic row, held in its byte 4 (RestoreNode in Mod_PLCReadWrite.vb), in the
''' order RestoreNode tests them.
''' </summary>
Public Enum Enum_NodeConditionType As Byte
    Source
    Counter
    Timer
    Instrument
    Variable
    StartEndTime
    WeekInMonth
    DayOfWeek
    DayOfMonth
    Month
    Year
    ButtonVKey
    ExternalVariable
End Enum
