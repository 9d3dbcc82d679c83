''' <summary>
''' Keeps two entries of Define.IndataConfig_MIO14 in step with EditConfig_1 and ComboBox1. Load
''' fills ComboBox1 from ParaSet.MIO14_Can_Com_C before ReadValue sets its index, and closing writes
''' the controls back. An Enabled change acts on the shared Define.ReadWriteFlag: 1 reads, 2 writes.
''' </summary>
Public Class Frm_RPU560
    Private Sub Frm_RPU560_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Define.ReadWriteFlag = 1 Then
            Me.ReadValue()
        ElseIf Define.ReadWriteFlag = 2 Then
            Me.WriteValue()
        End If
        ' Clearing the flag makes each request run once; any other value does nothing but is still
        ' cleared.
        Define.ReadWriteFlag = 0
    End Sub

    Private Sub Frm_RPU560_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Me.WriteValue()
    End Sub

    Private Sub Frm_RPU560_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Common.AddComboItem(ComboBox1, SYDETIX.ParaSet.MIO14_Can_Com_C, SYDETIX.ParaSet.MIO14_Can_Com_C)
        Me.Linguister()
        Me.ReadValue()

    End Sub

    Public Sub Linguister()
        If Define.InitValue(1) = 0 Then
            Return
        End If

    End Sub

    Private Sub ReadValue()
        Try
            EditConfig_1.CValue = Define.IndataConfig_MIO14(MIO14_Config.RPU560设备地址)
            ' The stored value is a position in the list filled at load, so an out-of-range value
            ' raises and shows the read error.
            ComboBox1.SelectedIndex = Define.IndataConfig_MIO14(MIO14_Config.CAN通信波特率)
        Catch ex As Exception
            Dim StrTitle As String = Me.Text
            MsgBox(StrTitle + "   " + Common.Info(ParaSet.info_Text.读取配置数据错误))
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            Define.IndataConfig_MIO14(MIO14_Config.RPU560设备地址) = EditConfig_1.CValue
            ' Stores the position rather than the text; with nothing selected this writes -1.
            Define.IndataConfig_MIO14(MIO14_Config.CAN通信波特率) = ComboBox1.SelectedIndex

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

End Class
