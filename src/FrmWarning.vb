''' <summary>
''' Second confirmation before a configuration write: OK sets IfWriteConfig, which the write
''' handler cleared before showing this dialog; any other way out leaves it False.
''' </summary>
Public Class FrmWarning

    Private Sub FrmWarning_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Text = Info(info_Text.警告)
        Label1.Text = Info(info_Text.传感器公共端是否已接地)
        Button1.Text = IIf(InitValue(1) = 1, "OK", "确定")
        Button2.Text = IIf(InitValue(1) = 1, "Cancel", "取消")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        IfWriteConfig = True
        Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Close()
    End Sub
End Class
