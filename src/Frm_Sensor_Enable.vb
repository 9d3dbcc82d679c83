''' <summary>
''' Shows and edits one enable flag in Define.IndataConfig_SYDETIX for the module chosen by
''' Define.Tag_treeview. On load, the tag picks the array index into the shared Define.Sensor_Addr1,
''' the captions are set, and the checkbox is filled from that slot. The checkbox is written back to
''' the same slot when the form closes. Changing Enabled reads or writes depending on
''' Define.ReadWriteFlag. A tag that matches no branch leaves the previous Sensor_Addr1 in place.
''' </summary>
Public Class Frm_Sensor_Enable
    Dim StrAddr_Sensor As Integer = 0
    ''' <summary>
    ''' Define.ReadWriteFlag acts as a one-shot request: 1 reloads the checkbox and 2 stores it. Any
    ''' value is then cleared to 0, so later Enabled changes do nothing until the flag is set again.
    ''' </summary>
    Private Sub Frm_Sensor_Enable_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Define.ReadWriteFlag = 1 Then
            ReadValue()
        ElseIf Define.ReadWriteFlag = 2 Then
            WriteValue()
        End If
        Define.ReadWriteFlag = 0
    End Sub
    ''' <summary>
    ''' Closing always stores the checkbox, so edits persist without a separate save step.
    ''' </summary>
    Private Sub Frm_Sensor_Enable_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub
    Private Sub Frm_Sensor1_FormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' 9I * 15 gives index 135 for the first tag and 136 for the second; the other tags use
        ' fixed indices.
        If Define.Tag_treeview = 1048592 Then
            Define.Sensor_Addr1 = 9I * 15 'AIN23-1模块
        ElseIf Define.Tag_treeview = 1048593 Then
            Define.Sensor_Addr1 = 9I * 15 + 1 'AIN23-2模块
        ElseIf Define.Tag_treeview = 1048594 Then
            Define.Sensor_Addr1 = 131 'AIN8-1模块
        ElseIf Define.Tag_treeview = 1048595 Then
            Define.Sensor_Addr1 = 132 'AIN8-2模块
        ElseIf Define.Tag_treeview = 1048596 Then
            Define.Sensor_Addr1 = 138 'AIN16-M01模块
        End If
        InitForm()
        ' Runs after the index is chosen, so it reads the slot for this module.
        ReadValue()
    End Sub
    Private Sub InitForm()
        ' Any value other than 0 selects the English captions.
        If Define.InitValue(1) = 0 Then ' 初始值是中文  
            If Define.Tag_treeview = 1048592 Then
                Me.GroupBox1.Text = "AIN23-1模块设置"
            ElseIf Define.Tag_treeview = 1048593 Then
                Me.GroupBox1.Text = "AIN23-2模块设置"
            ElseIf Define.Tag_treeview = 1048594 Then
                Me.GroupBox1.Text = "AIN8-1模块设置"
            ElseIf Define.Tag_treeview = 1048595 Then
                Me.GroupBox1.Text = "AIN8-2模块设置"
            ElseIf Define.Tag_treeview = 1048596 Then
                Me.GroupBox1.Text = "AIN16-M01模块设置"
            End If
            Me.CheckBox17.Text = "模块使能"
        Else
            If Define.Tag_treeview = 1048592 Then
                Me.GroupBox1.Text = "AIN23-1 Module Settings"
            ElseIf Define.Tag_treeview = 1048593 Then
                Me.GroupBox1.Text = "AIN23-2 Module Settings"
            ElseIf Define.Tag_treeview = 1048594 Then
                Me.GroupBox1.Text = "AIN8-1 Module Settings"
            ElseIf Define.Tag_treeview = 1048595 Then
                Me.GroupBox1.Text = "AIN8-2 Module Settings"
            ElseIf Define.Tag_treeview = 1048596 Then
                Me.GroupBox1.Text = "AIN16-M01 Module Settings"
            End If
            Me.CheckBox17.Text = "Module Enable"
        End If

    End Sub

    Private Sub ReadValue()
        Try
            ' Only a stored 1 checks the box; any other value unchecks it. An out-of-range index
            ' is caught and reported in a message box.
            Me.CheckBox17.Checked = IIf(Define.IndataConfig_SYDETIX(Define.Sensor_Addr1) = 1, True, False)
        Catch ex As Exception
            MsgBox(Me.Text + "   " + Common.Info(ParaSet.info_Text.读取配置数据错误))
        End Try
    End Sub
    Sub WriteValue()
        Try
            ' Writes 1 or 0, the same values ReadValue tests for.
            Define.IndataConfig_SYDETIX(Define.Sensor_Addr1) = IIf(Me.CheckBox17.Checked = True, 1, 0)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
End Class
