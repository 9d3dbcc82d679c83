''' <summary>
''' Keeps five slots of the shared IndataConfig_SYDETIX array in step with this form: slots 39, 40,
''' 42 and 43 map to EditConfig_1 to EditConfig_4, and slot 41 maps to ComboBox1's selected index.
''' Loading fills the combo, sets captions, then reads. Closing writes back. Toggling Enabled reads
''' or writes as Define.ReadWriteFlag requests.
''' </summary>
Public Class Frm_Engine_Speed1
    Private Sub Frm_Engine_Speed1_EnabledChanged(sender As Object, e As System.EventArgs) Handles Me.EnabledChanged
        ' Flag 1 copies the array into the controls and flag 2 copies the controls into the array;
        ' other values do nothing.
        If Define.ReadWriteFlag = 1 Then
            ReadValue()
        ElseIf Define.ReadWriteFlag = 2 Then
            WriteValue()
        End If
        ' The flag is reset after every Enabled change, so each request runs once.
        Define.ReadWriteFlag = 0
    End Sub
    Private Sub Frm_Engine_Speed1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub
    Private Sub Frm_Engine_Speed1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' The combo must be filled before ReadValue, because setting SelectedIndex from slot 41
        ' throws if the list is too short.
        AddComboItem(Me.ComboBox1, ChannelSelect_C, ChannelSelect_E)
        Linguister()
        ReadValue()
    End Sub

#Region "函数"
    Sub Linguister()
        ' InitValue(1) = 0 selects Chinese captions; any other value selects English.
        If (InitValue(1) = 0) Then

            Me.GroupBox9.Text = "模拟量调速"

            Me.EditConfig_1.CName = "电阻最小值"
            Me.EditConfig_2.CName = "电阻最大值"

            Me.Label1.Text = "通道选择(电流)"
            Me.EditConfig_3.CName = "电流最小值"
            Me.EditConfig_4.CName = "电流最大值"

        Else
            Me.GroupBox9.Text = "GOV"


            Me.EditConfig_1.CName = "Min Res."
            Me.EditConfig_2.CName = "Max Res."


            Me.Label1.Text = "Analog GOV Access"
            Me.EditConfig_3.CName = "Min Current"
            Me.EditConfig_4.CName = "Max Current"

        End If
    End Sub
    Private Sub ReadValue()
        Try

            EditConfig_1.CValue = IndataConfig_SYDETIX(39)
            EditConfig_2.CValue = IndataConfig_SYDETIX(40)
            EditConfig_3.CValue = IndataConfig_SYDETIX(42)
            EditConfig_4.CValue = IndataConfig_SYDETIX(43)
            ' If this throws, EditConfig_1 to EditConfig_4 are already loaded when the message box
            ' appears.
            ComboBox1.SelectedIndex = IndataConfig_SYDETIX(41)

        Catch ex As Exception
            MsgBox(Text + "   " + Info(info_Text.读取配置数据错误))
        End Try
    End Sub

    Public Sub WriteValue()
        Try
            IndataConfig_SYDETIX(39) = EditConfig_1.CValue
            IndataConfig_SYDETIX(40) = EditConfig_2.CValue
            IndataConfig_SYDETIX(42) = EditConfig_3.CValue
            IndataConfig_SYDETIX(43) = EditConfig_4.CValue
            ' If nothing is selected, SelectedIndex is -1 and that value is stored.
            IndataConfig_SYDETIX(41) = ComboBox1.SelectedIndex
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub
#End Region
End Class
