''' <summary>
''' Engine settings form that copies a block of entries in the shared array
''' Define.IndataConfig_SYDETIX into its controls and copies them back. On load it fills four combo
''' boxes, sets captions in Chinese or English, then reads the array. Each change of Enabled reads
''' or writes depending on Define.ReadWriteFlag, and closing the form always writes. The two
''' crank-disconnect checkboxes share one entry (18) coded 0, 1 or 2. At least one of them is forced
''' on before the write on close and whenever the mouse leaves their group box.
''' </summary>
Public Class Frm_Engine
    ''' <summary>
    ''' Last code computed by startIndex; if neither checkbox is checked, no branch runs and the
    ''' previous code (initially 0) is stored again.
    ''' </summary>
    Dim sucessIndex As Integer
    ''' <summary>
    ''' Flag 1 reads the array into the controls and flag 2 writes the controls to the array.
    ''' Resetting it to 0 makes later Enabled toggles do nothing until a caller sets the flag again.
    ''' </summary>
    Private Sub Frm_Engine_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Define.ReadWriteFlag = 1 Then
            ReadValue()
        ElseIf Define.ReadWriteFlag = 2 Then
            WriteValue()
        End If
        Define.ReadWriteFlag = 0
    End Sub
    Private Sub Frm_Engine_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' With neither box checked, startIndex would match no case. Forcing CheckBox8 makes the
        ' stored code 0 here.
        If Not CheckBox8.Checked And Not CheckBox3.Checked Then
            CheckBox8.Checked = True
        End If
        WriteValue()
    End Sub
    Private Sub Frm_Engine_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The item lists must exist before ReadValue sets SelectedIndex, because an index past the
        ' item count throws.
        Common.AddComboItem(ComboBox1, ParaSet.EngineType_C, ParaSet.EngineType_E)
        Common.AddComboItem(ComboBox2, ParaSet.SPN_C, ParaSet.SPN_C)
        Common.AddComboItem(ComboBox3, ParaSet.OPS_GL_9000A_C, ParaSet.OPS_GL_9000A_E)
        Common.AddComboItem(ComboBox5, ParaSet.WTS_GL_9000A_C, ParaSet.WTS_GL_9000A_E)

        Linguister()
        ReadValue()
    End Sub
    Public Sub Linguister()
        ' A value of 0 selects Chinese captions and any other value selects English.
        If Define.InitValue(1) = 0 Then
            GroupBox5.Text = "发动机选项"
            Label1.Text = "发动机类型"
            EditConfig_1.CName = "发动机齿数"
            EditConfig_11.CName = "TSC1源地址替代"
            Label2.Text = "SPN报警版本选择"
            CheckBox2.Text = "ECU停机使能"
            CheckBox4.Text = "转速断线设置"

            Label16.Text = "油压关联传感器"
            Label8.Text = "温度关联传感器"
            EditConfig_9.CName = "水加热温度上限"
            EditConfig_10.CName = "水加热温度下限"
            CheckBox1.Text = "下垂使能"
            EditConfig_8.CName = "下垂转速"
            GroupBox4.Text = "起动"
            Label11.Text = "起动次数"
            Label24.Text = "(1-30)次"
            GroupBox11.Text = "起动成功条件内容"
            EditConfig_2.CName = "转速"
            EditConfig_3.CName = "机油压力"
        Else
            GroupBox5.Text = "Engine Setting"
            Label1.Text = "Engine Type"
            EditConfig_1.CName = "Flywheel Teeth"
            EditConfig_11.CName = "TSC1 Add. Replace"
            Label2.Text = "SPNAlarm Version "
            CheckBox2.Text = "ECU Shutdown Enable"
            CheckBox4.Text = "Speed BW Setting"

            Label16.Text = "OP Related Sensor"
            Label8.Text = "Temp. Related Sensor"
            EditConfig_9.CName = "Water Heater Upper"
            EditConfig_10.CName = "Water Heater Lower"
            CheckBox1.Text = "Droop Enable"
            EditConfig_8.CName = "Droop Speed"
            GroupBox4.Text = "Crank Disconnect"
            Label11.Text = "Start"
            Label24.Text = "(1-30)times"
            GroupBox11.Text = "Disconnect Condition"
            EditConfig_2.CName = "Speed"
            EditConfig_3.CName = "Oil Pressure"
        End If
    End Sub
    Private Sub ReadValue()
        Try
            ' If any assignment throws, for example from a combo index or NumericUpDown value out
            ' of range, the later controls keep their old values and a single read-error message
            ' is shown.
            ComboBox1.SelectedIndex = Define.IndataConfig_SYDETIX(12)
            EditConfig_1.CValue = Define.IndataConfig_SYDETIX(16)

            ' Entry 46 is stored 1-based while the combo is 0-based, so a stored 1 selects the
            ' first item; WriteValue adds the 1 back.
            ComboBox2.SelectedIndex = Define.IndataConfig_SYDETIX(46) - 1
            CheckBox2.Checked = IIf(Define.IndataConfig_SYDETIX(47) = 1, True, False)
            CheckBox4.Checked = IIf(Define.IndataConfig_SYDETIX(49) = 1, True, False)
            CheckBox1.Checked = IIf(Define.IndataConfig_SYDETIX(44) = 1, True, False)
            EditConfig_8.CValue = Define.IndataConfig_SYDETIX(45)

            NumericUpDown2.Value = Define.IndataConfig_SYDETIX(17)
            EditConfig_2.CValue = Define.IndataConfig_SYDETIX(19)
            EditConfig_3.CValue = Define.IndataConfig_SYDETIX(20)

            ComboBox3.SelectedIndex = Define.IndataConfig_SYDETIX(21)
            ComboBox5.SelectedIndex = Define.IndataConfig_SYDETIX(22)
            EditConfig_9.CValue = Define.IndataConfig_SYDETIX(23)
            EditConfig_10.CValue = Define.IndataConfig_SYDETIX(24)
            EditConfig_11.CValue = Define.IndataConfig_SYDETIX(48)
            ' Entry 18 is decoded last, after every plain field has loaded.
            selectCheck()
        Catch ex As Exception
            MsgBox(Me.Text + "   " + Common.Info(ParaSet.info_Text.读取配置数据错误))
        End Try
    End Sub
    Private Sub WriteValue()
        Try
            ' Each assignment mirrors one line in ReadValue, so new fields must be added to both.
            ' A failure here shows the full exception text.
            Define.IndataConfig_SYDETIX(12) = ComboBox1.SelectedIndex
            Define.IndataConfig_SYDETIX(16) = EditConfig_1.CValue

            Define.IndataConfig_SYDETIX(46) = ComboBox2.SelectedIndex + 1
            Define.IndataConfig_SYDETIX(47) = IIf(CheckBox2.Checked, 1, 0)
            Define.IndataConfig_SYDETIX(49) = IIf(CheckBox4.Checked, 1, 0)
            Define.IndataConfig_SYDETIX(44) = IIf(CheckBox1.Checked, 1, 0)
            Define.IndataConfig_SYDETIX(45) = EditConfig_8.CValue

            Define.IndataConfig_SYDETIX(17) = NumericUpDown2.Value
            Define.IndataConfig_SYDETIX(19) = EditConfig_2.CValue
            Define.IndataConfig_SYDETIX(20) = EditConfig_3.CValue

            Define.IndataConfig_SYDETIX(21) = ComboBox3.SelectedIndex
            Define.IndataConfig_SYDETIX(22) = ComboBox5.SelectedIndex
            Define.IndataConfig_SYDETIX(23) = EditConfig_9.CValue
            Define.IndataConfig_SYDETIX(24) = EditConfig_10.CValue
            Define.IndataConfig_SYDETIX(48) = EditConfig_11.CValue
            ' Entry 18 is written only if every earlier assignment succeeded.
            startIndex()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub selectCheck()
        ' Only codes 0 to 2 are handled; any other value leaves both checkboxes as they were.
        Select Case Val(Define.IndataConfig_SYDETIX(18))
            Case 0
                CheckBox8.Checked = True
                CheckBox3.Checked = False
            Case 1
                CheckBox8.Checked = False
                CheckBox3.Checked = True
            Case 2
                CheckBox8.Checked = True
                CheckBox3.Checked = True
        End Select
    End Sub

    Private Sub startIndex()
        ' For example, only CheckBox3 checked gives 1, and both checked gives 2.
        If CheckBox8.Checked = True And CheckBox3.Checked = False Then
            sucessIndex = 0
        ElseIf CheckBox3.Checked = True And CheckBox8.Checked = False Then
            sucessIndex = 1
        ElseIf CheckBox8.Checked = True And CheckBox3.Checked = True Then
            sucessIndex = 2
        End If
        Define.IndataConfig_SYDETIX(18) = sucessIndex
    End Sub


    Private Sub GroupBox11_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupBox11.MouseLeave
        ' Keeps at least one disconnect condition selected while the user edits the group.
        If Not CheckBox3.Checked And Not CheckBox8.Checked Then CheckBox8.Checked = True
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Panel3 is editable only while CheckBox1 is checked. This also runs when ReadValue
        ' changes the checkbox state.
        Panel3.Enabled = CheckBox1.Checked
    End Sub
End Class
