''' <summary>
''' Edits one OUT node of the ladder (PLC_OUT_Node opens it on a double-click): its type, the value
''' that type uses and its caption.
''' </summary>
Public Class Frm_PLC_OUT
    Private _EditNode As PLC_OUT_Node
    ''' <summary>
    ''' The types in the order of ComboBox1's items.
    ''' </summary>
    Private ReadOnly OutTypes() As Enum_OutType = {Enum_OutType.Set, Enum_OutType.Reset, Enum_OutType.Toggle, Enum_OutType.Drive, _
        Enum_OutType.IncCounter, Enum_OutType.DecCounter, Enum_OutType.ResetCounter, Enum_OutType.DO_Delay, _
        Enum_OutType.TriggerFunc, Enum_OutType.RecoverAlarm, Enum_OutType.Para}

    ''' <summary>
    ''' Setting the node loads it into the controls, so the one default instance shows each node's
    ''' own values however often it is opened.
    ''' </summary>
    Public Property EditNode() As PLC_OUT_Node
        Get
            Return _EditNode
        End Get
        Set(ByVal value As PLC_OUT_Node)
            _EditNode = value
            InitForm()
            ReadValue()
        End Set
    End Property

    Private Sub InitForm()
        ComboBox1.Items.Clear()
        If InitValue(1) = 0 Then
            Me.Text = "输出节点"
            ComboBox1.Items.AddRange(New String() {"置位", "复位", "取反", "驱动", "计数器加1", "计数器减1", "计数器复位", _
                                                   "延时", "触发功能函数", "报警恢复", "赋值"})
            Label1.Text = "类型"
            Label3.Text = "参数值"
            Label4.Text = "显示内容"
            Button1.Text = "确定"
            Button2.Text = "取消"
        Else
            Me.Text = "OUT Node"
            ComboBox1.Items.AddRange(New String() {"Set", "Reset", "Toggle", "Drive", "Increment Counter", "Decrement Counter", _
                                                   "Reset Counter", "Delay", "Trigger Function", "Recover Alarm", "Assign Parameter"})
            Label1.Text = "Type"
            Label3.Text = "Parameter Value"
            Label4.Text = "Display"
            Button1.Text = "OK"
            Button2.Text = "Cancel"
        End If
    End Sub

    Private Sub ReadValue()
        ComboBox1.SelectedIndex = Array.IndexOf(OutTypes, EditNode.OUTType)
        ShowValue()
        NumericUpDown2.Value = EditNode.ParaValue
        TextBox1.Text = EditNode.LblTop.Text
    End Sub

    ''' <summary>
    ''' Shows the value the selected type uses, as the node holds it: flags 1-40 and counters,
    ''' timers and functions 1-20 (the node keeps them from 0), the alarm as stored, or the
    ''' parameter address, with the parameter value below it.
    ''' </summary>
    Private Sub ShowValue()
        Dim CN As Boolean = (InitValue(1) = 0)
        Label3.Visible = False
        NumericUpDown2.Visible = False
        Select Case OutTypes(ComboBox1.SelectedIndex)
            Case Enum_OutType.Set, Enum_OutType.Reset, Enum_OutType.Toggle, Enum_OutType.Drive
                SetValueRange(IIf(CN, "标志", "Flag"), 1, 40, EditNode.FlagValue + 1)
            Case Enum_OutType.IncCounter, Enum_OutType.DecCounter, Enum_OutType.ResetCounter
                SetValueRange(IIf(CN, "计数器", "Counter"), 1, 20, EditNode.CounterValue + 1)
            Case Enum_OutType.DO_Delay
                SetValueRange(IIf(CN, "定时器", "Timer"), 1, 20, EditNode.TimerValue + 1)
            Case Enum_OutType.TriggerFunc
                SetValueRange(IIf(CN, "功能函数", "Function"), 1, 20, EditNode.FunValue + 1)
            Case Enum_OutType.RecoverAlarm
                SetValueRange(IIf(CN, "报警", "Alarm"), 0, 65535, EditNode.AlarmValue)
            Case Enum_OutType.Para
                SetValueRange(IIf(CN, "参数地址", "Parameter Address"), 0, 65535, EditNode.ParaAddress)
                Label3.Visible = True
                NumericUpDown2.Visible = True
        End Select
    End Sub

    Private Sub SetValueRange(ByVal Name As String, ByVal Min As Integer, ByVal Max As Integer, ByVal Value As Integer)
        Label2.Text = Name
        NumericUpDown1.Minimum = Min
        NumericUpDown1.Maximum = Max
        NumericUpDown1.Value = Value
    End Sub

    Private Sub WriteValue()
        With EditNode
            .OUTType = OutTypes(ComboBox1.SelectedIndex)
            Select Case .OUTType
                Case Enum_OutType.Set, Enum_OutType.Reset, Enum_OutType.Toggle, Enum_OutType.Drive
                    .FlagValue = NumericUpDown1.Value - 1
                Case Enum_OutType.IncCounter, Enum_OutType.DecCounter, Enum_OutType.ResetCounter
                    .CounterValue = NumericUpDown1.Value - 1
                Case Enum_OutType.DO_Delay
                    .TimerValue = NumericUpDown1.Value - 1
                Case Enum_OutType.TriggerFunc
                    .FunValue = NumericUpDown1.Value - 1
                Case Enum_OutType.RecoverAlarm
                    .AlarmValue = NumericUpDown1.Value
                Case Enum_OutType.Para
                    .ParaAddress = NumericUpDown1.Value
                    .ParaValue = NumericUpDown2.Value
            End Select
            .LblTop.Text = TextBox1.Text
        End With
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If ComboBox1.SelectedIndex >= 0 Then ShowValue()
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        WriteValue()
    End Sub
End Class
