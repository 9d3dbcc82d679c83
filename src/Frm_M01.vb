' Edits the settings of three current-output sensors: a sensor choice, a range value and a pair of
' Chinese/English names for each, all kept in shared arrays on Define. Load fills the combo boxes,
' sets captions and then calls ReadValue, so the items exist before a SelectedIndex is assigned.
' After that, the form's EnabledChanged event acts on Define.ReadWriteFlag to reload or store
' values, and closing the form always stores them. ReadValue and WriteValue use the same index
' map, so both must change together.
Imports System.Windows.Forms


Public Class Frm_M01
    ''' <summary>
    ''' Whoever sets ReadWriteFlag (1 = reload controls, 2 = store controls) must then toggle
    ''' Enabled for the request to run; any other value does nothing.
    ''' </summary>
    Private Sub Frm_M01_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Define.ReadWriteFlag = 1 Then
            ReadValue()
        ElseIf Define.ReadWriteFlag = 2 Then
            WriteValue()
        End If
        ' The flag is cleared after each Enabled change, so one request runs once even though
        ' disabling and re-enabling both raise this event.
        Define.ReadWriteFlag = 0
    End Sub

    ''' <summary>
    ''' Stores values on close without asking, so edits left on screen reach the shared arrays.
    ''' </summary>
    Private Sub Frm_M01_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_M01_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        COMMON.AddComboItem(Me.ComboBox1, ParaSet.DiffAver_C, ParaSet.DiffAver_E)
        COMMON.AddComboItem(Me.ComboBox2, ParaSet.DiffAver_C, ParaSet.DiffAver_E)
        COMMON.AddComboItem(Me.ComboBox3, ParaSet.DiffAver_C, ParaSet.DiffAver_E)

        Me.Linguister()
        ReadValue()
    End Sub

    ''' <summary>
    ''' Chooses the caption set from Define.InitValue(1): 0 selects the Chinese captions, and any
    ''' other value the English ones.
    ''' </summary>
    Public Sub Linguister()

        If Define.InitValue(1) = 0 Then
            GroupBox1.Text = "电流输出1传感器"
            Label1.Text = "传感器选择"
            EditConfig_1.CName = "量程"
            GroupBox2.Text = "电流输出2传感器"
            Label2.Text = "传感器选择"
            EditConfig_2.CName = "量程"
            GroupBox3.Text = "电流输出3传感器"
            Label3.Text = "传感器选择"
            EditConfig_3.CName = "量程"
        Else
            GroupBox1.Text = "Current Output Sensor1"
            Label1.Text = "Sensor Select"
            EditConfig_1.CName = "Range"
            GroupBox2.Text = "Current Output Sensor2"
            Label2.Text = "Sensor Select"
            EditConfig_2.CName = "Range"
            GroupBox3.Text = "Current Output Sensor3"
            Label3.Text = "Sensor Select"
            EditConfig_3.CName = "Range"
        End If
    End Sub

    ''' <summary>
    ''' Each sensor uses a pair of slots four apart (selection at 6949/6953/6957, range at the next
    ''' index), and its names sit at string index 166, 167 or 168.
    ''' </summary>
    Private Sub ReadValue()
        Try
            ' A stored index outside the combo's item range throws here. The rest of the loading
            ' is skipped, though controls already set keep their new values.
            ComboBox1.SelectedIndex = Define.IndataConfig_SYDETIX(6949)
            EditConfig_1.CValue = Define.IndataConfig_SYDETIX(6950)
            ComboBox2.SelectedIndex = Define.IndataConfig_SYDETIX(6953)
            EditConfig_2.CValue = Define.IndataConfig_SYDETIX(6954)
            ComboBox3.SelectedIndex = Define.IndataConfig_SYDETIX(6957)
            EditConfig_3.CValue = Define.IndataConfig_SYDETIX(6958)

            Dim strtmp As String = ""
            Dim strtmp_us As String = ""
            strtmp = Define.Config_string_define_CN(166)
            strtmp_us = Define.Config_string_define_US(166)

            ' Chinese names lose every space, while English names are only trimmed at the ends.
            ' For example, " Flow Meter " becomes "Flow Meter".
            TextBox1.Text = strtmp.Replace(" ", "")
            TextBox2.Text = Trim(strtmp_us)
            strtmp = Define.Config_string_define_CN(167)
            strtmp_us = Define.Config_string_define_US(167)

            TextBox3.Text = strtmp.Replace(" ", "")
            TextBox4.Text = Trim(strtmp_us)
            strtmp = Define.Config_string_define_CN(168)
            strtmp_us = Define.Config_string_define_US(168)
            TextBox5.Text = strtmp.Replace(" ", "")
            TextBox6.Text = Trim(strtmp_us)


        Catch ex As Exception
            MsgBox(Me.Text + "   " + COMMON.Info(ParaSet.info_Text.读取配置数据错误))
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors ReadValue's index map, writing the controls back into the same slots.
    ''' </summary>
    Public Sub WriteValue()

        Try
            Define.IndataConfig_SYDETIX(6949) = ComboBox1.SelectedIndex
            Define.IndataConfig_SYDETIX(6950) = EditConfig_1.CValue
            Define.IndataConfig_SYDETIX(6953) = ComboBox2.SelectedIndex
            Define.IndataConfig_SYDETIX(6954) = EditConfig_2.CValue
            Define.IndataConfig_SYDETIX(6957) = ComboBox3.SelectedIndex
            Define.IndataConfig_SYDETIX(6958) = EditConfig_3.CValue


            Dim strtmp As String = ""
            Dim strtmp_us As String = ""

            ' The cleaned text is written back into the box so the form shows exactly what was
            ' stored. This also raises TextChanged and runs the byte check again.
            strtmp = TextBox1.Text.Replace(" ", "")
            TextBox1.Text = strtmp
            strtmp_us = Trim(TextBox2.Text)
            TextBox2.Text = strtmp_us
            Define.Config_string_define_CN(166) = strtmp
            Define.Config_string_define_US(166) = strtmp_us

            strtmp = TextBox3.Text.Replace(" ", "")
            TextBox3.Text = strtmp
            strtmp_us = Trim(TextBox4.Text)
            TextBox4.Text = strtmp_us
            Define.Config_string_define_CN(167) = strtmp
            Define.Config_string_define_US(167) = strtmp_us

            strtmp = TextBox5.Text.Replace(" ", "")
            TextBox5.Text = strtmp
            strtmp_us = Trim(TextBox6.Text)
            TextBox6.Text = strtmp_us
            Define.Config_string_define_CN(168) = strtmp
            Define.Config_string_define_US(168) = strtmp_us


        Catch ex As Exception
            ' Unlike ReadValue, this reports the full exception text. Values assigned before the
            ' failure stay stored.
            MsgBox(ex.ToString())
        End Try
    End Sub


    ''' <summary>
    ''' Every name box, including the programmatic Text assignments in ReadValue and WriteValue,
    ''' passes through COMMON.ChkTxtMaxByte with a limit of 20.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        COMMON.ChkTxtMaxByte(TextBox1, 20)
    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        COMMON.ChkTxtMaxByte(TextBox2, 20)
    End Sub

    Private Sub TextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox3.TextChanged
        COMMON.ChkTxtMaxByte(TextBox3, 20)
    End Sub

    Private Sub TextBox4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox4.TextChanged
        COMMON.ChkTxtMaxByte(TextBox4, 20)
    End Sub

    Private Sub TextBox5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox5.TextChanged
        COMMON.ChkTxtMaxByte(TextBox5, 20)
    End Sub

    Private Sub TextBox6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox6.TextChanged
        COMMON.ChkTxtMaxByte(TextBox6, 20)
    End Sub
End Class
