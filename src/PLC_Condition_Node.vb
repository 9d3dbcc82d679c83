''' <summary>
''' A condition node of the ladder. RestoreNode (Mod_PLCReadWrite.vb) fills it from a logic row:
''' the fields of its condition type and the two labels that show it.
''' </summary>
Public Class PLC_Condition_Node
    Public Property NodeType As Enum_NodeType
    Public Property NodeConditionType As Enum_NodeConditionType
    ''' <summary>
    ''' Index into Output_C/Output_E; 1 is the period, whose mask is held in Buttons.
    ''' </summary>
    Public Property Source As UInt16
    Public Property Buttons As UInt16
    Public Property Counter As Byte
    Public Property Timer As Byte
    Public Property Instrument As Byte
    Public Property InstrumentOperator_ID As Byte
    Public Property Operator_Value1 As UInt32
    Public Property Operator_Value2 As UInt32
    Public Property VariableNum As Byte
    Public Property VariableOperator_ID As Byte
    Public Property VariableValue1 As UInt32
    Public Property VariableValue2 As UInt32
    ''' <summary>
    ''' Hour in the high byte, minutes in the low byte.
    ''' </summary>
    Public Property StartTime As UInt16
    Public Property EndTime As UInt16
    Public Property WeekInMonth As Byte
    Public Property DayOfWeek As Byte
    Public Property DayOfMonth As UInt32
    Public Property Month As UInt16
    Public Property Year As Byte
    Public Property Parameter_Address As UInt16
End Class
