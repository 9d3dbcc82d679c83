''' <summary>
''' Edits two overspeed alarm settings, a tooth count and a rated speed, and stores them in fixed
''' slots of the shared IndataConfig_SYDETIX array, with a Chinese/English name pair at index 182 of
''' the Config_string_define arrays. Load fills the combo boxes, sets the caption language and then
''' reads the stored values. Closing the form always writes them back. Changing Enabled while
''' ReadWriteFlag is set reloads or saves once. Each checkbox enables or disables its own panel.
''' </summary>
Public Class Frm_Speed_MIO14
    Private Sub Frm_Speed_MIO14_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' ReadWriteFlag selects the action: 1 reloads from IndataConfig_SYDETIX, 2 saves to it,
        ' and any other value does nothing.
        If ReadWriteFlag = 1 Then
            ReadValue()
        ElseIf ReadWriteFlag = 2 Then
            WriteValue()
        End If
        ' Clearing the flag means each request runs only once, and later Enabled changes do
        ' nothing until ReadWriteFlag is set again.
        ReadWriteFlag = 0
    End Sub
    Private Sub Frm_Speed_MIO14_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        WriteValue()
    End Sub
    Private Sub Frm_Speed_MIO14_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The lists must be filled before ReadValue sets SelectedIndex; an empty list would throw,
        ' and the catch would then skip every remaining field.
        Common.AddComboItem(ComboBox1, SensorAlarmType_C, SensorAlarmType_E)
        Common.AddComboItem(ComboBox2, SensorAlarmType_C, SensorAlarmType_E)
        Common.AddComboItem(ComboBox6, Action_C, Action_E)
        Common.AddComboItem(ComboBox7, Action_C, Action_E)
        Linguister()
        ReadValue()
        ' ComboBox6 and ComboBox7 are not read from storage; they are reset to indexes 1 and 2 on
        ' every load, and WriteValue does not save them.
        ComboBox6.SelectedIndex = 1
        ComboBox7.SelectedIndex = 2
    End Sub
    Public Sub Linguister()
        ' Zero selects the Chinese captions and any other value selects English; only the text
        ' changes, never the values.
        If InitValue(1) = 0 Then
            GroupBox6.Text = "转速设置"
            EditConfig_18.CName = "转速齿数设置"
            EditConfig_21.CName = "额定转速"
            CheckBox1.Text = "超速设置1"
            EditConfig_12.CName = "阈值"
            EditConfig_10.CName = "返回值"
            EditConfig_16.CName = "延时值"
            Label1.Text = "报警类型"
            Label6.Text = "动作"
            CheckBox2.Text = "超速设置2"
            EditConfig_13.CName = "阈值"
            EditConfig_11.CName = "返回值"
            EditConfig_17.CName = "延时值"
            Label2.Text = "报警类型"
            Label7.Text = "动作"
        Else
            GroupBox6.Text = "Speed Settings"
            EditConfig_18.CName = "Flywheel Teeth"
            EditConfig_21.CName = "Rated Speed"
            CheckBox1.Text = "Over Speed1"
            EditConfig_12.CName = "Setval"
            EditConfig_10.CName = "Return"
            EditConfig_16.CName = "Delay"
            Label1.Text = "Alarm Type"
            Label6.Text = "Action"
            CheckBox2.Text = "Over Speed2"
            EditConfig_13.CName = "Setval"
            EditConfig_11.CName = "Return"
            EditConfig_17.CName = "Delay"
            Label2.Text = "Alarm Type"
            Label7.Text = "Action"
        End If
    End Sub
    Private Sub ReadValue()
        Try
            ' Slots 7327–7331 hold the first setting's on flag (1 = on), threshold, return value,
            ' delay and alarm type index, and 7333–7337 hold the same for the second. Slots 7332
            ' and 7338 are untouched. Setting Checked fires CheckedChanged, which syncs the panel.
            CheckBox1.Checked = IIf(IndataConfig_SYDETIX(7327) = 1, True, False)
            EditConfig_12.CValue = IndataConfig_SYDETIX(7328)
            EditConfig_10.CValue = IndataConfig_SYDETIX(7329)
            EditConfig_16.CValue = IndataConfig_SYDETIX(7330)
            ' A stored index larger than the list throws, which aborts the rest of the read.
            ComboBox1.SelectedIndex = IndataConfig_SYDETIX(7331)

            CheckBox2.Checked = IIf(IndataConfig_SYDETIX(7333) = 1, True, False)
            EditConfig_13.CValue = IndataConfig_SYDETIX(7334)
            EditConfig_11.CValue = IndataConfig_SYDETIX(7335)
            EditConfig_17.CValue = IndataConfig_SYDETIX(7336)
            ComboBox2.SelectedIndex = IndataConfig_SYDETIX(7337)

            EditConfig_18.CValue = IndataConfig_SYDETIX(7339)
            EditConfig_21.CValue = IndataConfig_SYDETIX(7340)

            Dim CN As String = ""
            Dim US As String = ""
            CN = Config_string_define_CN(182)
            US = Config_string_define_US(182)
            ' The Chinese name loses all spaces while the English name is only trimmed at its
            ' ends, so "A B " becomes "AB" and "A B" respectively. WriteValue applies the same
            ' rules.
            TextBox1.Text = CN.Replace(" ", "")
            TextBox2.Text = Trim(US)
        Catch ex As Exception
            ' Read failures show a localized message, while write failures show the full exception
            ' text.
            MsgBox(Me.Text & "   " & Common.Info(info_Text.读取配置数据错误))
        End Try
    End Sub
    Public Sub WriteValue()
        Try
            ' Each slot mirrors ReadValue, so saving and then reloading restores the same control
            ' state.
            IndataConfig_SYDETIX(7327) = IIf(CheckBox1.Checked, 1, 0)
            IndataConfig_SYDETIX(7328) = EditConfig_12.CValue
            IndataConfig_SYDETIX(7329) = EditConfig_10.CValue
            IndataConfig_SYDETIX(7330) = EditConfig_16.CValue
            IndataConfig_SYDETIX(7331) = ComboBox1.SelectedIndex

            IndataConfig_SYDETIX(7333) = IIf(CheckBox2.Checked, 1, 0)
            IndataConfig_SYDETIX(7334) = EditConfig_13.CValue
            IndataConfig_SYDETIX(7335) = EditConfig_11.CValue
            IndataConfig_SYDETIX(7336) = EditConfig_17.CValue
            IndataConfig_SYDETIX(7337) = ComboBox2.SelectedIndex

            IndataConfig_SYDETIX(7339) = EditConfig_18.CValue
            IndataConfig_SYDETIX(7340) = EditConfig_21.CValue

            Dim CN As String = ""
            Dim US As String = ""
            CN = TextBox1.Text.Replace(" ", "")
            ' The cleaned text is put back into the boxes so they show exactly what is stored.
            TextBox1.Text = CN
            US = Trim(TextBox2.Text)
            TextBox2.Text = US
            Config_string_define_CN(182) = CN
            Config_string_define_US(182) = US
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Panel1 can be edited only while the first overspeed setting is checked.
        Panel1.Enabled = CheckBox1.Checked
    End Sub
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel2.Enabled = CheckBox2.Checked
    End Sub
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Also runs when ReadValue or WriteValue assigns the text, with a limit of 20.
        ChkTxtMaxByte(TextBox1, 20)
    End Sub
    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        ChkTxtMaxByte(TextBox2, 20)
    End Sub
End Class
