''' <summary>
''' Edits the prelubrication settings held in slots 209 to 220 of the shared
''' Define.IndataConfig_SYDETIX array, with one checkbox, one or more value editors and, for the
''' first group, a feedback-type combo. ReadValue copies those slots into the controls, and
''' WriteValue copies the controls back in the same slot order. On load, the combo items and
''' captions are set before the first read. Later transfers are driven from outside: whoever sets
''' Define.ReadWriteFlag and then toggles Enabled chooses whether this form reads or writes. Closing
''' the form always writes back.
''' </summary>
Public Class Frm_Prelubrication

    Private Sub Frm_Prelubrication_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Define.ReadWriteFlag = Define.READ_WRITE_FLAG.READ_CONFIG_DATA Then
            ReadValue()
        ElseIf Define.ReadWriteFlag = Define.READ_WRITE_FLAG.WRITE_CONFIG_DATA Then
            WriteValue()
        End If
        ' Resetting the flag makes each request run once, so a later Enabled toggle with no new
        ' request moves no data.
        Define.ReadWriteFlag = Define.READ_WRITE_FLAG.NONE_STATUS
    End Sub

    ''' <summary>
    ''' Edits reach the shared array on close even if no write request was ever made.
    ''' </summary>
    Private Sub Frm_Prelubrication_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Prelubrication_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The items must exist before ReadValue sets SelectedIndex from slot 211, or that
        ' assignment fails and the error message is shown.
        Common.AddComboItem(ComboBox1, ParaSet.FeedbackType_C, ParaSet.FeedbackType_E)
        Linguister()
        ReadValue()
    End Sub

    Public Sub Linguister()
        ' A value of 0 in InitValue(1) selects the Chinese captions, and any other value selects
        ' the English ones.
        If Define.InitValue(1) = 0 Then
            Me.CheckBox1.Text = "启动前预润滑"
            Me.EditConfig_1.CName = "时间"

            Me.Label1.Text = "压力反馈类型"
            Me.EditConfig_2.CName = "反馈压力值"

            Me.CheckBox2.Text = "循环预润滑"
            Me.EditConfig_4.CName = "时间"
            Me.EditConfig_3.CName = "循环间歇时间"

            Me.CheckBox4.Text = "后预润滑"
            Me.EditConfig_7.CName = "输出时间"
            Me.EditConfig_6.CName = "输出转速"

            Me.CheckBox3.Text = "预润滑反馈"
            Me.EditConfig_5.CName = "反馈确认时间"
        Else
            Me.CheckBox1.Text = "Pre. Before Start En. "
            Me.EditConfig_1.CName = "Time"

            Me.Label1.Text = "Pressure Feedback Type"
            Me.EditConfig_2.CName = "Pressure"

            Me.CheckBox2.Text = "Cycle Pre-lubri. Enable"
            Me.EditConfig_4.CName = "Time"
            Me.EditConfig_3.CName = "Cycle Rest Time"

            Me.CheckBox4.Text = "Back Pre-lubri. Enable"
            Me.EditConfig_7.CName = "Time"
            Me.EditConfig_6.CName = "Speed"

            Me.CheckBox3.Text = "Pre-lubri. Feedback Enable"
            Me.EditConfig_5.CName = "Feedback Confirm Time"
        End If

    End Sub

    Private Sub ReadValue()
        Try
            ' Only a stored 1 checks the box, so 0 or 2 both leave it unchecked. Setting Checked
            ' raises CheckedChanged only when the state actually changes, and that handler toggles
            ' the matching panel.
            CheckBox1.Checked = IIf(Define.IndataConfig_SYDETIX(209) = 1, True, False)
            EditConfig_1.CValue = Define.IndataConfig_SYDETIX(210)
            ' Slot 211 holds a position in the feedback-type list, so the item order given to
            ' AddComboItem must match the stored codes.
            ComboBox1.SelectedIndex = Define.IndataConfig_SYDETIX(211)
            EditConfig_2.CValue = Define.IndataConfig_SYDETIX(212)

            CheckBox2.Checked = IIf(Define.IndataConfig_SYDETIX(213) = 1, True, False)
            EditConfig_4.CValue = Define.IndataConfig_SYDETIX(214)
            EditConfig_3.CValue = Define.IndataConfig_SYDETIX(215)

            CheckBox3.Checked = IIf(Define.IndataConfig_SYDETIX(216) = 1, True, False)
            EditConfig_5.CValue = Define.IndataConfig_SYDETIX(217)

            CheckBox4.Checked = IIf(Define.IndataConfig_SYDETIX(218) = 1, True, False)
            EditConfig_7.CValue = Define.IndataConfig_SYDETIX(219)
            EditConfig_6.CValue = Define.IndataConfig_SYDETIX(220)
        Catch ex As Exception
            ' A failure partway through leaves the earlier controls updated and the later ones
            ' unchanged.
            MsgBox(Me.Text + "   " + Common.Info(ParaSet.info_Text.读取配置数据错误))

        End Try

    End Sub

    Public Sub WriteValue()
        Try
            ' Writes 1 or 0, matching the test for 1 in ReadValue. Slot numbers here must stay in
            ' step with ReadValue.
            Define.IndataConfig_SYDETIX(209) = IIf(CheckBox1.Checked = True, 1, 0)
            Define.IndataConfig_SYDETIX(210) = EditConfig_1.CValue
            ' With no selection, SelectedIndex is -1 and is stored as -1.
            Define.IndataConfig_SYDETIX(211) = ComboBox1.SelectedIndex
            Define.IndataConfig_SYDETIX(212) = EditConfig_2.CValue

            Define.IndataConfig_SYDETIX(213) = IIf(CheckBox2.Checked = True, 1, 0)
            Define.IndataConfig_SYDETIX(214) = EditConfig_4.CValue
            Define.IndataConfig_SYDETIX(215) = EditConfig_3.CValue

            Define.IndataConfig_SYDETIX(216) = IIf(CheckBox3.Checked = True, 1, 0)
            Define.IndataConfig_SYDETIX(217) = EditConfig_5.CValue

            Define.IndataConfig_SYDETIX(218) = IIf(CheckBox4.Checked = True, 1, 0)
            Define.IndataConfig_SYDETIX(219) = EditConfig_7.CValue
            Define.IndataConfig_SYDETIX(220) = EditConfig_6.CValue
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Pairings are CheckBox1 to Panel3, CheckBox2 to Panel1, CheckBox3 to Panel2 and CheckBox4 to
    ''' Panel4, so each checkbox greys out its own group of value editors.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Panel3.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel1.Enabled = CheckBox2.Checked
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        Panel4.Enabled = CheckBox4.Checked
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel2.Enabled = CheckBox3.Checked
    End Sub

End Class
