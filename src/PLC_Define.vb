''' <summary>
''' Texts of the PLC program: the PLC alarm entries of the Output106 lists and the bit-name and
''' index lists the ladder's condition labels are built from.
''' </summary>
Module PLC_Define

    ''' <summary>
    ''' First Output106 entry of the 20 PLC alarms ("192 PLC1" to "211 PLC20").
    ''' </summary>
    Private Const PLC_Alarm_Start As Integer = 192
    Private Const PLC_Alarm_Num As Integer = 20

    ''' <summary>
    ''' Names PLC alarm n in the list of the language in InitValue(1) after PLC function n, whose
    ''' display string is Config_string_define_CN/US(183 + n - 1); an empty name keeps "PLCn".
    ''' Runs at start and after each language switch.
    ''' </summary>
    Public Sub InitPLCAlarmStr()
        Dim i As Integer
        Dim name As String
        For i = 0 To PLC_Alarm_Num - 1
            If InitValue(1) = 0 Then
                name = Config_string_define_CN(String_Config.PLC_函数1显示字符串 + i)
            Else
                name = Config_string_define_US(String_Config.PLC_函数1显示字符串 + i)
            End If
            If Len(name) = 0 Then name = "PLC" & (i + 1)
            If InitValue(1) = 0 Then
                ParaSet.Output106_C(PLC_Alarm_Start + i) = Format(PLC_Alarm_Start + i, "000") & " " & name
            Else
                ParaSet.Output106_E(PLC_Alarm_Start + i) = Format(PLC_Alarm_Start + i, "000") & " " & name
            End If
        Next
    End Sub

#Region "梯形图条件字符串"
    ''' <summary>
    ''' Bit-name lists: bit i of a condition's value names entry i.
    ''' </summary>
    Public Str_Week_C() As String = {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    Public Str_Week_E() As String = {"Sun", "Mon", "Tue", "Wed", "Thu", "Fri", "Sat"}
    Public Str_Week_TW() As String = {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}

    Public Str_WeekInMonth_C() As String = {"第1周", "第2周", "第3周", "第4周", "第5周", "第6周"}
    Public Str_WeekInMonth_E() As String = {"Week 1", "Week 2", "Week 3", "Week 4", "Week 5", "Week 6"}
    Public Str_WeekInMonth_TW() As String = {"第1週", "第2週", "第3週", "第4週", "第5週", "第6週"}

    Public Str_Day_C() As String = Enumerable.Range(1, 31).Select(Function(d) d & "日").ToArray()
    Public Str_Day_E() As String = Enumerable.Range(1, 31).Select(Function(d) CStr(d)).ToArray()
    Public Str_Day_TW() As String = Str_Day_C

    Public Str_Month_C() As String = Enumerable.Range(1, 12).Select(Function(m) m & "月").ToArray()
    Public Str_Month_E() As String = {"Jan", "Feb", "Mar", "Apr", "May", "Jun", "Jul", "Aug", "Sep", "Oct", "Nov", "Dec"}
    Public Str_Month_TW() As String = Str_Month_C

    ''' <summary>
    ''' The keys of Key_Output_9000A_C/E without the "0 不使用" entry: bit 0 is key 1.
    ''' </summary>
    Public Str_Button_9000A_C() As String = {"起动按键", "停机按键", "复位按键", "消音按键"}
    Public Str_Button_9000A_E() As String = {"Start Key", "Stop Key", "Closed Key", "Silencer Key"}
    Public Str_Button_9000A_TW() As String = {"起動按鍵", "停機按鍵", "復位按鍵", "消音按鍵"}

    Public Str_Period_C() As String = Enumerable.Range(1, 16).Select(Function(p) "周期" & p).ToArray()
    Public Str_Period_E() As String = Enumerable.Range(1, 16).Select(Function(p) "Period " & p).ToArray()

    ''' <summary>
    ''' Index lists. Instruments 0 to 106 (units by GetUnit); operator 5 is a range, v1 ~ v2.
    ''' </summary>
    Public Str_Instrument_C() As String = Enumerable.Range(0, 107).Select(Function(n) "仪表" & n).ToArray()
    Public Str_Instrument_E() As String = Enumerable.Range(0, 107).Select(Function(n) "Instrument " & n).ToArray()
    Public Str_Operator_C() As String = {">", ">=", "<", "<=", "=", "~"}
#End Region

End Module
