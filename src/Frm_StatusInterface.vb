''' <summary>
''' Edits a 16-channel status-interface block inside Define.IndataConfig_SYDETIX: slot 8051 is the
''' enable flag and each channel then takes four consecutive slots. Load builds arrays of controls
''' indexed by channel, fills their lists, sets the labels for the language and calls ReadValue.
''' WriteValue copies the controls back into the same slots when the form closes, or when
''' Define.ReadWriteFlag is 2 as Enabled changes. Each channel has an alarm/function radio pair, and
''' getContent switches its second list between two item sources and shows or hides its third list.
''' ReadValue, WriteValue and getContent all index the control arrays, so those arrays must be built
''' first.
''' </summary>
Public Class Frm_StatusInterface
    Dim SPN1() As SPNSettings
    ''' <summary>
    ''' Holds the number parsed from a radio button name by the one-argument handlers; as a UShort
    ''' it accepts only a non-negative numeric suffix.
    ''' </summary>
    Dim num As UShort
    ''' <summary>
    ''' Position i of each array is channel i (0 to 15). combs1 maps to slot +2 and combs3 to slot
    ''' +3. combs2 holds the output choice, stored in slot +1 in function mode and in slot +4 in
    ''' alarm mode. combs3 is shown only in alarm mode.
    ''' </summary>
    Dim combs1(), combs2(), combs3() As ComboBox
    ''' <summary>
    ''' RBS1 holds each channel's alarm button (even-numbered) and RBS2 its function button
    ''' (odd-numbered). A channel's two buttons share the same array position.
    ''' </summary>
    Dim RBS1(), RBS2() As RadioButton
    ''' <summary>
    ''' Local copies of the shared output lists, used as combs2's items while a channel is in
    ''' function mode.
    ''' </summary>
    Dim Output_BC_C(), Output_BC_E() As String
    '*****************************************************************************
    '* Function       : Frm_StatusInterface_EnabledChanged
    '* Description    : 显示时刷新数据
    '* Input          : None
    '* Output         : None
    '* Return         : None
    '*****************************************************************************
    Private Sub Frm_StatusInterface_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Toggling Enabled acts as a request: flag 1 reloads the controls from the configuration
        ' array, flag 2 stores them, and any other value does nothing.
        If Define.ReadWriteFlag = 1 Then
            ReadValue()
        ElseIf Define.ReadWriteFlag = 2 Then
            WriteValue()
        End If
        ' The flag is cleared after serving, so the request is not repeated on the next Enabled
        ' change. That event fires on both enabling and disabling.
        Define.ReadWriteFlag = 0
    End Sub

    '*****************************************************************************
    '* Function       : Frm_StatusInterface_FormClosed
    '* Description    : 关闭时回写数据
    '* Input          : None
    '* Output         : None
    '* Return         : None
    '*****************************************************************************
    Private Sub Frm_StatusInterface_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing stores the controls, so edits reach the configuration array even when no write
        ' request was made.
        WriteValue()
    End Sub

    '*****************************************************************************
    '* Function       : Frm_StatusInterface_Load
    '* Description    : 面板加载（变量赋值）
    '* Input          : None
    '* Output         : None
    '* Return         : None
    '*****************************************************************************
    Private Sub Frm_StatusInterface_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Copies, so that relabelling entry 1 leaves ParaSet.Output_C/E as the other pages see them.
        Output_BC_C = ParaSet.Output_C.Clone()
        ' Only the label of entry 1 changes. Indexes stay the same, so a stored value of 1 still
        ' selects this entry.
        Output_BC_C(1) = "001 保留"

        Output_BC_E = ParaSet.Output_E.Clone()
        Output_BC_E(1) = "001 Reserved"

        ' Position i of combs1, combs2, RBS1 and RBS2 all belong to channel i. For example,
        ' channel 2 is ComboBox5, ComboBox6, RadioButton6 and RadioButton5.
        combs1 = New ComboBox() {ComboBox1, ComboBox3, ComboBox5, ComboBox7, ComboBox9, ComboBox11, ComboBox13, ComboBox15, ComboBox17, ComboBox19, ComboBox21, ComboBox23, ComboBox25, ComboBox27, ComboBox29, ComboBox31}
        combs2 = New ComboBox() {ComboBox2, ComboBox4, ComboBox6, ComboBox8, ComboBox10, ComboBox12, ComboBox14, ComboBox16, ComboBox18, ComboBox20, ComboBox22, ComboBox24, ComboBox26, ComboBox28, ComboBox30, ComboBox32}
        ' combs3 is not in numeric order, and its array position alone decides the channel:
        ' channel 0 is ComboBox44 and channel 3 is ComboBox48. Keep this order when rearranging
        ' controls.
        combs3 = New ComboBox() {ComboBox44, ComboBox47, ComboBox46, ComboBox48, ComboBox45, ComboBox43, ComboBox42, ComboBox41, ComboBox40, ComboBox39, ComboBox38, ComboBox37, ComboBox36, ComboBox35, ComboBox34, ComboBox33}

        ' The handlers find a channel from the control's name: even suffix n gives n / 2 - 1 and
        ' odd suffix n gives n \ 2. These names must keep that numbering.
        RBS1 = New RadioButton() {RadioButton2, RadioButton4, RadioButton6, RadioButton8, RadioButton10, RadioButton12, RadioButton14, RadioButton16, RadioButton18, RadioButton20, RadioButton22, RadioButton24, RadioButton26, RadioButton28, RadioButton30, RadioButton32}
        RBS2 = New RadioButton() {RadioButton1, RadioButton3, RadioButton5, RadioButton7, RadioButton9, RadioButton11, RadioButton13, RadioButton15, RadioButton17, RadioButton19, RadioButton21, RadioButton23, RadioButton25, RadioButton27, RadioButton29, RadioButton31}

        ' Every combs2 starts with the function-mode list. getContent later replaces it with the
        ' alarm list for channels stored in alarm mode.
        For index As Integer = 0 To combs1.Length - 1
            AddComboItem(combs2(index), Output_BC_C, Output_BC_E)
            AddComboItem(combs1(index), ParaSet.OutputAv_C, ParaSet.OutputAv_E)
        Next
        For index As Integer = 0 To combs3.Length - 1
            AddComboItem(combs3(index), ParaSet.ActionOutput106_C, ParaSet.ActionOutput106_E)
        Next

        ' Labels are set before reading. ReadValue depends on the arrays built above.
        Linguister()
        ReadValue()
    End Sub

    '*****************************************************************************
    '* Function       : Linguister
    '* Description    : 语言切换
    '* Input          : None
    '* Output         : None
    '* Return         : None
    '*****************************************************************************
    Sub Linguister()
        If Define.InitValue(1) = 0 Then
            Me.CheckBox1.Text = "状态界面"
            Me.RadioButton2.Text = "报警"
            Me.RadioButton1.Text = "功能"
            Me.RadioButton4.Text = "报警"
            Me.RadioButton3.Text = "功能"
            Me.RadioButton6.Text = "报警"
            Me.RadioButton5.Text = "功能"
            Me.RadioButton8.Text = "报警"
            Me.RadioButton7.Text = "功能"
            Me.RadioButton10.Text = "报警"
            Me.RadioButton9.Text = "功能"
            Me.RadioButton12.Text = "报警"
            Me.RadioButton11.Text = "功能"
            Me.RadioButton14.Text = "报警"
            Me.RadioButton13.Text = "功能"
            Me.RadioButton16.Text = "报警"
            Me.RadioButton15.Text = "功能"
            Me.RadioButton18.Text = "报警"
            Me.RadioButton17.Text = "功能"
            Me.RadioButton20.Text = "报警"
            Me.RadioButton19.Text = "功能"
            Me.RadioButton22.Text = "报警"
            Me.RadioButton21.Text = "功能"
            Me.RadioButton24.Text = "报警"
            Me.RadioButton23.Text = "功能"
            Me.RadioButton26.Text = "报警"
            Me.RadioButton25.Text = "功能"
            Me.RadioButton28.Text = "报警"
            Me.RadioButton27.Text = "功能"
            Me.RadioButton30.Text = "报警"
            Me.RadioButton29.Text = "功能"
            Me.RadioButton32.Text = "报警"
            Me.RadioButton31.Text = "功能"
        Else
            Me.CheckBox1.Text = "Status Interface"
            Me.RadioButton2.Text = "Alarm"
            Me.RadioButton1.Text = "Function"
            Me.RadioButton4.Text = "Alarm"
            Me.RadioButton3.Text = "Function"
            Me.RadioButton6.Text = "Alarm"
            Me.RadioButton5.Text = "Function"
            Me.RadioButton8.Text = "Alarm"
            Me.RadioButton7.Text = "Function"
            Me.RadioButton10.Text = "Alarm"
            Me.RadioButton9.Text = "Function"
            Me.RadioButton12.Text = "Alarm"
            Me.RadioButton11.Text = "Function"
            Me.RadioButton14.Text = "Alarm"
            Me.RadioButton13.Text = "Function"
            Me.RadioButton16.Text = "Alarm"
            Me.RadioButton15.Text = "Function"
            Me.RadioButton18.Text = "Alarm"
            Me.RadioButton17.Text = "Function"
            Me.RadioButton20.Text = "Alarm"
            Me.RadioButton19.Text = "Function"
            Me.RadioButton22.Text = "Alarm"
            Me.RadioButton21.Text = "Function"
            Me.RadioButton24.Text = "Alarm"
            Me.RadioButton23.Text = "Function"
            Me.RadioButton26.Text = "Alarm"
            Me.RadioButton25.Text = "Function"
            Me.RadioButton28.Text = "Alarm"
            Me.RadioButton27.Text = "Function"
            Me.RadioButton30.Text = "Alarm"
            Me.RadioButton29.Text = "Function"
            Me.RadioButton32.Text = "Alarm"
            Me.RadioButton31.Text = "Function"
        End If
   
    End Sub

    '*****************************************************************************
    '* Function       : ReadValue
    '* Description    : 读数据
    '* Input          : None
    '* Output         : None
    '* Return         : None
    '*****************************************************************************
    Private Sub ReadValue()
        Try
            ' Only a stored 1 counts as enabled. If Checked actually changes,
            ' CheckBox1_CheckedChanged also enables or disables Panel3.
            CheckBox1.Checked = IIf(Define.IndataConfig_SYDETIX(8051) = 1, True, False)
            ' Channel i uses slots 8052+4i through 8055+4i, holding mode/function output, combs1,
            ' combs3 and alarm output. For i = 2 these are 8060, 8061, 8062 and 8063. A stored
            ' index outside a list's range makes SelectedIndex throw, which stops the loop at that
            ' channel.
            For index As Integer = 0 To 15
                combs1(index).SelectedIndex = Define.IndataConfig_SYDETIX(8051 + 4 * index + 2)
                combs3(index).SelectedIndex = Define.IndataConfig_SYDETIX(8051 + 4 * index + 3)
                ' Slot +1 equal to AlarmFlag means alarm mode. Any other value means function mode
                ' and is itself the function output index.
                If Define.IndataConfig_SYDETIX(8051 + 4 * index + 1) = Define.OutputFlag.AlarmFlag Then
                    RBS1(index).Checked = True
                    ' Called directly because setting Checked to the value it already has raises
                    ' no CheckedChanged. combs2 still has to be refilled with this channel's
                    ' stored choice.
                    RadioButton2_CheckedChanged(RBS1(index))
                Else
                    RBS2(index).Checked = True
                    RadioButton1_CheckedChanged(RBS2(index))
                End If
            Next
        Catch ex As Exception
            ' Channels after the failing one keep whatever they showed before, and a generic
            ' read-error text is shown.
            MsgBox(Me.Text + "   " + Common.Info(ParaSet.info_Text.读取配置数据错误))
        End Try
    End Sub

    '*****************************************************************************
    '* Function       : WriteValue
    '* Description    : 回写数据
    '* Input          : None
    '* Output         : None
    '* Return         : None
    '*****************************************************************************
    Public Sub WriteValue()
        Try
            ' IIf returns Object, and the assignment converts the 1 or 0 to the array's element
            ' type.
            Define.IndataConfig_SYDETIX(8051) = IIf(CheckBox1.Checked = True, 1, 0)
            ' Uses the same slot layout as ReadValue. A list with nothing selected writes -1.
            For index As Integer = 0 To 15
                Define.IndataConfig_SYDETIX(8051 + 4 * index + 2) = combs1(index).SelectedIndex
                Define.IndataConfig_SYDETIX(8051 + 4 * index + 3) = combs3(index).SelectedIndex
                If RBS1(index).Checked Then
                    ' Alarm mode marks slot +1 with AlarmFlag and keeps the chosen alarm output in
                    ' slot +4.
                    Define.IndataConfig_SYDETIX(8051 + 4 * index + 1) = Define.OutputFlag.AlarmFlag
                    Define.IndataConfig_SYDETIX(8051 + 4 * index + 4) = combs2(index).SelectedIndex
                Else
                    ' Function mode writes the output index straight into slot +1 and leaves slot
                    ' +4 alone. The last alarm output therefore survives a switch to function and
                    ' back. ReadValue tells the modes apart only by comparing slot +1 with
                    ' AlarmFlag.
                    Define.IndataConfig_SYDETIX(8051 + 4 * index + 1) = combs2(index).SelectedIndex
                End If
            Next
        Catch ex As Exception
            ' Unlike ReadValue, this shows the full exception text. Channels after the failing one
            ' stay unwritten.
            MsgBox(ex.ToString)
        End Try
    End Sub

    '*****************************************************************************
    '* Function       : CheckBox1_CheckedChanged
    '* Description    : 选择复选框
    '* Input          : None
    '* Output         : None
    '* Return         : None
    '*****************************************************************************
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Panel3 follows the check box, so its controls can be edited only while the interface is
        ' enabled.
        Panel3.Enabled = CheckBox1.Checked
    End Sub

    '*****************************************************************************
    '* Function       : ComboBox1_SelectedIndexChanged
    '* Description    : 在下拉列表中选择组合框
    '* Input          : None
    '* Output         : None
    '* Return         : None
    '*****************************************************************************
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged, _
                                                                                                                  ComboBox4.SelectedIndexChanged, _
                                                                                                                  ComboBox6.SelectedIndexChanged, _
                                                                                                                  ComboBox8.SelectedIndexChanged, _
                                                                                                                  ComboBox10.SelectedIndexChanged, _
                                                                                                                  ComboBox12.SelectedIndexChanged, _
                                                                                                                  ComboBox14.SelectedIndexChanged, _
                                                                                                                  ComboBox16.SelectedIndexChanged, _
                                                                                                                  ComboBox18.SelectedIndexChanged, _
                                                                                                                  ComboBox20.SelectedIndexChanged, _
                                                                                                                  ComboBox22.SelectedIndexChanged, _
                                                                                                                  ComboBox24.SelectedIndexChanged, _
                                                                                                                  ComboBox26.SelectedIndexChanged, _
                                                                                                                  ComboBox28.SelectedIndexChanged, _
                                                                                                                  ComboBox30.SelectedIndexChanged, _
                                                                                                                  ComboBox32.SelectedIndexChanged
        Dim comboBoxtmp As ComboBox
        Dim str As String
        ' When none of these three conditions holds, Define.Display_Str ends True only if the
        ' changed box's channel is in function mode. In alarm mode it is set and then cleared
        ' again.
        If Define.Display_Str = True Or Display_Over = False Or Define.Display_Output_Costom = True Then
        Else
            Define.Display_Str = True
            comboBoxtmp = CType(sender, ComboBox)
            ' The suffix follows the eight-character "ComboBox". Only even-numbered combs2 boxes
            ' reach here, so ComboBox6 gives 6 / 2 - 1 = 2, which is channel 2's alarm button in
            ' RBS1.
            str = comboBoxtmp.Name.Substring(8)
            If RBS1((str / 2) - 1).Checked = True Then
                Define.Display_Str = False
            End If
        End If
    End Sub

    '*****************************************************************************
    '* Function       : RadioButton2_CheckedChanged
    '* Description    : 报警
    '* Input          : None
    '* Output         : None
    '* Return         : None
    '*****************************************************************************
    Private Sub RadioButton2_CheckedChanged(ByVal RadioButtonNum As RadioButton)
        Dim strNum As String
        ' The suffix after the 11-character "RadioButton" is the button number. An even alarm
        ' button n maps to channel n \ 2 - 1, so RadioButton6 gives 2.
        strNum = RadioButtonNum.Name.Substring(11)
        ' Implicit string-to-UShort conversion; a non-numeric suffix throws here.
        num = strNum
        getContent(num \ 2 - 1, True)

    End Sub

    '*****************************************************************************
    '* Function       : RadioButton1_CheckedChanged
    '* Description    : 功能
    '* Input          : None
    '* Output         : None
    '* Return         : None
    '*****************************************************************************
    Private Sub RadioButton1_CheckedChanged(ByVal RadioButtonNum As RadioButton)
        Dim strNum As String
        strNum = RadioButtonNum.Name.Substring(11)
        num = strNum
        ' An odd function button n maps to channel n \ 2, so RadioButton5 gives 2, the same
        ' channel as RadioButton6.
        getContent(num \ 2, False)
    End Sub

    ''' <summary>
    ''' Event handler for all alarm buttons. CheckedChanged fires on both checking and unchecking,
    ''' and this handler does not test Checked, so every firing rebuilds the channel for alarm mode.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                                                                                                  RadioButton2.CheckedChanged, _
                                                                                                  RadioButton4.CheckedChanged, _
                                                                                                  RadioButton6.CheckedChanged, _
                                                                                                  RadioButton8.CheckedChanged, _
                                                                                                  RadioButton10.CheckedChanged, _
                                                                                                  RadioButton12.CheckedChanged, _
                                                                                                  RadioButton14.CheckedChanged, _
                                                                                                  RadioButton16.CheckedChanged, _
                                                                                                  RadioButton18.CheckedChanged, _
                                                                                                  RadioButton20.CheckedChanged, _
                                                                                                  RadioButton22.CheckedChanged, _
                                                                                                  RadioButton24.CheckedChanged, _
                                                                                                  RadioButton26.CheckedChanged, _
                                                                                                  RadioButton28.CheckedChanged, _
                                                                                                  RadioButton30.CheckedChanged, _
                                                                                                  RadioButton32.CheckedChanged

        Dim RadioButtonTmp As RadioButton
        Dim strNum As String
        RadioButtonTmp = CType(sender, RadioButton)
        strNum = RadioButtonTmp.Name.Substring(11)
        ' The \ operator converts strNum to a number before the integer division.
        getContent(strNum \ 2 - 1, True)
    End Sub

    ''' <summary>
    ''' Event handler for all function buttons. Like the alarm handler, it runs on either direction
    ''' of change and always rebuilds the channel for function mode.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                                                                                                  RadioButton1.CheckedChanged, _
                                                                                                  RadioButton3.CheckedChanged, _
                                                                                                  RadioButton5.CheckedChanged, _
                                                                                                  RadioButton7.CheckedChanged, _
                                                                                                  RadioButton9.CheckedChanged, _
                                                                                                  RadioButton11.CheckedChanged, _
                                                                                                  RadioButton13.CheckedChanged, _
                                                                                                  RadioButton15.CheckedChanged, _
                                                                                                  RadioButton17.CheckedChanged, _
                                                                                                  RadioButton19.CheckedChanged, _
                                                                                                  RadioButton21.CheckedChanged, _
                                                                                                  RadioButton23.CheckedChanged, _
                                                                                                  RadioButton25.CheckedChanged, _
                                                                                                  RadioButton27.CheckedChanged, _
                                                                                                  RadioButton29.CheckedChanged, _
                                                                                                  RadioButton31.CheckedChanged

        Dim RadioButtonTmp As RadioButton
        Dim strNum As String
        RadioButtonTmp = CType(sender, RadioButton)
        strNum = RadioButtonTmp.Name.Substring(11)
        ' The odd button number n maps to channel n \ 2.
        getContent(strNum \ 2, False)
    End Sub

    ''' <summary>
    ''' Rebuilds channel index's output list for the given mode. Clearing Items drops the current
    ''' selection, so the choice is reselected from the configuration array rather than from what
    ''' was on screen.
    ''' </summary>
    Sub getContent(ByVal index As Integer, ByVal Alarmflag As Boolean)

        If Alarmflag = True Then
            combs2(index).Items.Clear()
            AddComboItem(combs2(index), ParaSet.Output106_C, ParaSet.Output106_E)
            ' Alarm mode reselects slot +4, the alarm output saved by WriteValue.
            combs2(index).SelectedIndex = Define.IndataConfig_SYDETIX(8051 + 4 * index + 4)
            combs3(index).Visible = True
        Else
            combs2(index).Items.Clear()
            AddComboItem(combs2(index), Output_BC_C, Output_BC_E)
            ' A channel stored in alarm mode has no function output to restore, so the first entry
            ' is selected. Otherwise slot +1 is the function index.
            If Define.IndataConfig_SYDETIX(8051 + 4 * index + 1) = Define.OutputFlag.AlarmFlag Then
                combs2(index).SelectedIndex = 0
            Else
                combs2(index).SelectedIndex = Define.IndataConfig_SYDETIX(8051 + 4 * index + 1)
            End If
            ' combs3 is hidden outside alarm mode, but WriteValue still writes its selection to
            ' slot +3.
            combs3(index).Visible = False
        End If
    End Sub


End Class
