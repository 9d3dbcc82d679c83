''' <summary>
''' Operate password dialog. The password typed is compared with the engineer's (InitValue(6)),
''' then technician 1's (InitValue(4)) and technician 2's (InitValue(5)) and gives OperatePower 1,
''' 2 or 3: 1 may write configuration and calibration, 2 configuration only, 3 calibration only
''' (the rights HMC9000MainF checks). A wrong password leaves OperatePower as it was.
''' </summary>
Public Class InPW

    Private Sub InPW_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Text = ""
        Text = IIf(InitValue(1) = 1, "Operate Password", "操作权限")
        Label1.Text = IIf(InitValue(1) = 1, "Password:", "密码:")
        Button1.Text = IIf(InitValue(1) = 1, "OK", "确定")
        Button2.Text = IIf(InitValue(1) = 1, "Cancel", "取消")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If TextBox1.Text = InitValue(6) Then
            OperatePower = 1
        ElseIf TextBox1.Text = InitValue(4) Then
            OperatePower = 2
        ElseIf TextBox1.Text = InitValue(5) Then
            OperatePower = 3
        Else
            MsgBox(Info(info_Text.密码错误或无权操作), MsgBoxStyle.Exclamation, Info(info_Text.警告))
            Exit Sub
        End If
        Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Close()
    End Sub
End Class
