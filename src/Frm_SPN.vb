''' <summary>
''' Edits one page of ten SPN entries held in the shared `Define` configuration arrays. `Load`
''' gathers the ten controls and computes the page offset `num`, then sets their titles and fills
''' them. `EnabledChanged` reads or writes according to `Define.ReadWriteFlag`, and closing the form
''' always writes back. `ReadValue` and `WriteValue` depend on `SPN1` and `num`, so they only work
''' after `Load` has run.
''' </summary>
Public Class Frm_SPN

#Region "主程序变量"

    Private SPN1() As SPNSettings
    ''' <summary>
    ''' Index of this page's first entry: with `SPN_Frm_Num` = 2 it is 20, so the controls cover
    ''' entries 20 to 29.
    ''' </summary>
    Dim num As UInt16

#End Region

#Region "框架相关程序"

    Private Sub Frm_SPN_EnabledChanged(sender As Object, e As EventArgs) Handles Me.EnabledChanged
        ' The flag is cleared afterwards so a later enable change does not repeat the transfer.
        If Define.ReadWriteFlag = 1 Then
            ReadValue()
        ElseIf Define.ReadWriteFlag = 2 Then
            WriteValue()
        End If
        Define.ReadWriteFlag = 0
    End Sub

    Private Sub Frm_SPN_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_SPN_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        ' The array order fixes which entry index each control maps to in `ReadValue` and
        ' `WriteValue`.
        SPN1 = New SPNSettings() {SpnSettings1, SpnSettings2, SpnSettings3, SpnSettings4, SpnSettings5, SpnSettings6, SpnSettings7, SpnSettings8, SpnSettings9, SpnSettings10}
        num = Define.SPN_Frm_Num * 10
        Linguister()
        ReadValue()
    End Sub

    Public Sub Linguister()
        ' Titles are numbered from 1 because `+` binds tighter than `&`: page 2, control 3 gives
        ' "SPN-23".
        If Define.InitValue(1) = 0 Then
            SpnSettings1.sTitle = "自定义SPN-" & 1 + Define.SPN_Frm_Num * 10
            SpnSettings2.sTitle = "自定义SPN-" & 2 + Define.SPN_Frm_Num * 10
            SpnSettings3.sTitle = "自定义SPN-" & 3 + Define.SPN_Frm_Num * 10
            SpnSettings4.sTitle = "自定义SPN-" & 4 + Define.SPN_Frm_Num * 10
            SpnSettings5.sTitle = "自定义SPN-" & 5 + Define.SPN_Frm_Num * 10
            SpnSettings6.sTitle = "自定义SPN-" & 6 + Define.SPN_Frm_Num * 10
            SpnSettings7.sTitle = "自定义SPN-" & 7 + Define.SPN_Frm_Num * 10
            SpnSettings8.sTitle = "自定义SPN-" & 8 + Define.SPN_Frm_Num * 10
            SpnSettings9.sTitle = "自定义SPN-" & 9 + Define.SPN_Frm_Num * 10
            SpnSettings10.sTitle = "自定义SPN-" & 10 + Define.SPN_Frm_Num * 10
        Else
            SpnSettings1.sTitle = "SPN-" & 1 + Define.SPN_Frm_Num * 10
            SpnSettings2.sTitle = "SPN-" & 2 + Define.SPN_Frm_Num * 10
            SpnSettings3.sTitle = "SPN-" & 3 + Define.SPN_Frm_Num * 10
            SpnSettings4.sTitle = "SPN-" & 4 + Define.SPN_Frm_Num * 10
            SpnSettings5.sTitle = "SPN-" & 5 + Define.SPN_Frm_Num * 10
            SpnSettings6.sTitle = "SPN-" & 6 + Define.SPN_Frm_Num * 10
            SpnSettings7.sTitle = "SPN-" & 7 + Define.SPN_Frm_Num * 10
            SpnSettings8.sTitle = "SPN-" & 8 + Define.SPN_Frm_Num * 10
            SpnSettings9.sTitle = "SPN-" & 9 + Define.SPN_Frm_Num * 10
            SpnSettings10.sTitle = "SPN-" & 10 + Define.SPN_Frm_Num * 10
        End If
    End Sub
#End Region

#Region "自定义函数"
    Private Sub ReadValue()
        Try
            For i As Integer = 0 To SPN1.Length - 1
                ' Each entry uses a four-slot stride from 6961. For `num` = 0 and `i` = 1 the
                ' slots are 6966 and 6965, the pair `WriteValue` fills.
                SPN1(i).SPN = Common.CU16toUInt32(Define.IndataConfig_SYDETIX((6962) + (num + i) * 4), Define.IndataConfig_SYDETIX((6961) + (num + i) * 4))
                ' The string tables put entry k at index 203 + k.
                SPN1(i).CN = Define.Config_string_define_CN(203 + num + i)
                SPN1(i).EN = Define.Config_string_define_US(203 + num + i)
            Next
        Catch ex As Exception
            ' Any exception stops the loop, leaving later controls unchanged.
            MsgBox(Me.Text + "   " + Common.Info(ParaSet.info_Text.读取配置数据错误), MsgBoxStyle.OkOnly)
        End Try

    End Sub

    Public Sub WriteValue()
        Try
            Dim strCN As String = ""
            Dim strUS As String = ""
            For i As Integer = 0 To SPN1.Length - 1
                ' The value is split into 16-bit halves: 70000 stores 1 here and 4464 below.
                Define.IndataConfig_SYDETIX((6962) + (num + i) * 4) = SPN1(i).SPN \ 65536
                Define.IndataConfig_SYDETIX((6961) + (num + i) * 4) = SPN1(i).SPN Mod 65536
                ' Chinese text loses every space, while English text is only trimmed at the ends;
                ' the cleaned text is also shown in the control.
                strCN = SPN1(i).CN.Replace(" ", "")
                SPN1(i).CN = strCN
                strUS = Trim(SPN1(i).EN)
                SPN1(i).EN = strUS
                Define.Config_string_define_CN(203 + num + i) = strCN
                Define.Config_string_define_US(203 + num + i) = strUS
            Next
        Catch ex As Exception
            ' Entries stored before the failure keep their new values.
            MsgBox(ex.ToString)
        End Try
    End Sub

#End Region


End Class
