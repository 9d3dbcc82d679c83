''' <summary>
''' Edits two shutdown settings, each an on/off flag plus two numeric values, stored in slots 90–95
''' of the shared Define.IndataConfig_SYDETIX array. Loading sets the labels and then copies the
''' array into the controls, and closing copies the controls back. When the form's Enabled state
''' changes, Define.ReadWriteFlag asks for a read (1) or a write (2). Each checkbox enables or
''' disables its own panel.
''' </summary>
Public Class Frm_Engine_Safety


    Private Sub Frm_Engine_Safety_EnabledChanged(sender As Object, e As EventArgs) Handles Me.EnabledChanged
        If (Define.ReadWriteFlag = 1) Then
            ReadValue()
        ElseIf (Define.ReadWriteFlag = 2) Then
            WriteValue()
        End If
        ' Clearing the flag makes the request run once, so later Enabled changes do nothing until
        ' the flag is set again.
        Define.ReadWriteFlag = 0
    End Sub

    Private Sub Frm_Engine_Safety_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Engine_Safety_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Linguister()
        ReadValue()
    End Sub

    Public Sub Linguister()
        ' A value of 0 picks the Chinese labels; any other value picks English.
        If Define.InitValue(1) = 0 Then
            CheckBox1.Text = "安保超速停机"
            EditConfig_1.CName = "阈值"
            EditConfig_2.CName = "延时值"
            CheckBox2.Text = "安保油压停机"
            EditConfig_3.CName = "阈值"
            EditConfig_4.CName = "延时值"
        Else
            CheckBox1.Text = "RPU Over Speed Shutdown Setting"
            EditConfig_1.CName = "Setval"
            EditConfig_2.CName = "Delay"
            CheckBox2.Text = "RPU OP Shutdown Setting"
            EditConfig_3.CName = "Setval"
            EditConfig_4.CName = "Delay"
        End If
    End Sub

    Private Sub ReadValue()
        Try
            ' Only a stored 1 checks the box; 0, 2 or any other value leaves it unchecked.
            CheckBox1.Checked = (IIf(Define.IndataConfig_SYDETIX(90) = 1, True, False))
            EditConfig_1.CValue = Define.IndataConfig_SYDETIX(91)
            EditConfig_2.CValue = Define.IndataConfig_SYDETIX(92)

            CheckBox2.Checked = (IIf(Define.IndataConfig_SYDETIX(93) = 1, True, False))
            EditConfig_3.CValue = Define.IndataConfig_SYDETIX(94)
            EditConfig_4.CValue = Define.IndataConfig_SYDETIX(95)

        Catch ex As Exception
            MsgBox(Me.Text & "   " & Common.Info(ParaSet.info_Text.读取配置数据错误))
        End Try
    End Sub

    Public Sub WriteValue()
        Try
            ' Writes back only 1 or 0, so a stored 2 becomes 0 after a read and write.
            Define.IndataConfig_SYDETIX(90) = (IIf(CheckBox1.Checked = True, 1, 0))
            Define.IndataConfig_SYDETIX(91) = (EditConfig_1.CValue)
            Define.IndataConfig_SYDETIX(92) = (EditConfig_2.CValue)

            Define.IndataConfig_SYDETIX(93) = (IIf(CheckBox2.Checked = True, 1, 0))
            Define.IndataConfig_SYDETIX(94) = (EditConfig_3.CValue)
            Define.IndataConfig_SYDETIX(95) = (EditConfig_4.CValue)

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        ' ReadValue setting Checked fires this too, so the panels follow the loaded flags.
        Panel3.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        Panel1.Enabled = CheckBox2.Checked
    End Sub


End Class
