''' <summary>
''' Shows a module's live readings in a form that a timer refreshes. Load starts TmrDisplay and sets
''' every caption through Linguister, and closing stops the timer again. Each tick reads the shared
''' values ComData_Err, Com_Err, ControlType, RealTimeData and InitValue. It then either blanks the
''' display or fills in the sensor values, input and output states, module type, versions and
''' release date from fixed RealTimeData slots. InitValue(1) picks Chinese or English, both for the
''' captions and for the message shown while the module type is still unknown.
''' </summary>
Public Class Frm_RPU560_Data
    ''' <summary>
    ''' Holds one formatted sensor reading between the Format call and the label assignment. Each
    ''' tick overwrites it, so nothing carries over from one tick to the next.
    ''' </summary>
    Private value1 As String
    ''' <summary>
    ''' Runs on every TmrDisplay tick, so the screen changes only as often as the timer fires.
    ''' </summary>
    Private Sub TmrDisplay_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrDisplay.Tick
        ' Either error flag shows placeholders for every value. Switches show the open image and
        ' outputs show the unlit LED, so stale readings never stay on screen.
        If (ComData_Err Or Com_Err) = True Then
            PictureBox1.Image = My.Resources.开关_断
            PictureBox2.Image = My.Resources.开关_断
            PictureBox3.Image = My.Resources.开关_断
            PictureBox4.Image = My.Resources.开关_断
            PictureBox5.Image = My.Resources.开关_断
            PictureBox6.Image = My.Resources.开关_断
            PictureBox14.Image = My.Resources.LED_Ulight_G
            PictureBox15.Image = My.Resources.LED_Ulight_G
            PictureBox16.Image = My.Resources.LED_Ulight_G
            PictureBox17.Image = My.Resources.LED_Ulight_G
            PictureBox18.Image = My.Resources.LED_Ulight_G
            Label19.Text = "- - -"
            Label10.Text = "- - -"
            Label13.Text = "- - -"
            Label15.Text = "- - -"
            Label14.Text = "- - -"
            Label16.Text = "- - -"
        Else
            ' Values refresh only for control type 570. Any other type leaves whatever the labels
            ' last showed.
            If ControlType = 570 Then
                '传感器1采样值
                value1 = Format(RealTimeData(13) / 10, "0.0")
                ' Raw readings are in tenths: 235 divided by 10 and formatted "0.0" shows 23.5,
                ' and 7 shows 0.7. The version labels below use the same rule, so 12 shows "V
                ' 1.2". The release date puts "20" in front and pads each part to two digits.
                Label19.Text = value1
                '传感器2采样值
                value1 = Format(RealTimeData(14) / 10, "0.0")
                Label10.Text = value1
                '输入端口状态
                DigitalDisplayN(PictureBox1, RealTimeData(3), 0)
                ' All six inputs read the same value, RealTimeData(3). Only the index passed with
                ' each picture box differs, from 0 to 5.
                DigitalDisplayN(PictureBox2, RealTimeData(3), 1)
                DigitalDisplayN(PictureBox3, RealTimeData(3), 2)
                DigitalDisplayN(PictureBox4, RealTimeData(3), 3)
                DigitalDisplayN(PictureBox5, RealTimeData(3), 4)
                DigitalDisplayN(PictureBox6, RealTimeData(3), 5)
                '输出端口状态
                LedDisplayN_Green_L(PictureBox14, RealTimeData(4), 0)
                ' The outputs work the same way from RealTimeData(4), with indexes 0 to 4 for the
                ' five LEDs.
                LedDisplayN_Green_L(PictureBox15, RealTimeData(4), 1)
                LedDisplayN_Green_L(PictureBox16, RealTimeData(4), 2)
                LedDisplayN_Green_L(PictureBox17, RealTimeData(4), 3)
                LedDisplayN_Green_L(PictureBox18, RealTimeData(4), 4)
                '控制器型号
                If RealTimeData(5) = 570 Then
                    ' Only a reported type of 570 names the module. Any other value shows the
                    ' checking message in the current language.
                    Label13.Text = "MIO14"
                Else
                    ' Follows the same language rule as Linguister, where 0 means Chinese.
                    Label13.Text = IIf(InitValue(1) = 0, "型号检测中", "Type is checking ")
                End If
                '硬件版本
                Label14.Text = "V " & Format(RealTimeData(7) / 10, "0.0")
                '软件版本
                Label15.Text = "V " & Format(RealTimeData(6) / 10, "0.0")
                '发布日期
                Label16.Text = "20" & Format(RealTimeData(8), "00") & "-" & Format(RealTimeData(9), "00") & "-" & Format(RealTimeData(10), "00")
            End If
        End If
    End Sub

    Private Sub Frm_RPU560_Data_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Stops ticks from updating controls while the form closes.
        TmrDisplay.Enabled = False
    End Sub

    Private Sub Frm_RPU560_Data_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Linguister is Public, so other code can call it again to reset every caption after the
        ' language setting changes.
        TmrDisplay.Enabled = True
        Linguister()
    End Sub

    '语言切换
    Public Sub Linguister()
        ' InitValue(1) = 0 selects Chinese. Any other value selects English.
        If InitValue(1) = 0 Then
            ' Each caption control gets one Chinese string here and its English counterpart in the
            ' Else branch. A newly added control therefore needs a line in both branches.
            GroupBox1.Text = "模块数据"
            Label11.Text = "传感器1数据"
            Label9.Text = "传感器2数据"

            GroupBox12.Text = "模块信息"
            Label116.Text = "控制器型号"
            Label18.Text = "模块硬件版本"
            Label17.Text = "模块软件版本"
            Label89.Text = "模块发布日期"

            GroupBox17.Text = "输入口"
            Label56.Text = "输入口1"
            Label66.Text = "输入口2"
            Label55.Text = "输入口3"
            Label54.Text = "输入口4"
            Label53.Text = "输入口5"
            Label1.Text = "输入口6"

            GroupBox16.Text = "输出口"
            Label42.Text = "输出口1"
            Label21.Text = "输出口2"
            Label22.Text = "输出口3"
            Label23.Text = "输出口4"
            Label6.Text = "输出口5"
        Else
            GroupBox1.Text = "Module Data"
            Label11.Text = "Sensor 1"
            Label9.Text = "Sensor 2"

            GroupBox12.Text = "Module Info"
            Label116.Text = "Module Type"
            Label18.Text = "Hardware Version"
            Label17.Text = "Software Version"
            Label89.Text = "Release Date"

            GroupBox17.Text = "Input"
            Label56.Text = "Input1"
            Label66.Text = "Input2"
            Label55.Text = "Input3"
            Label54.Text = "Input4"
            Label53.Text = "Input5"
            Label1.Text = "Input6"

            GroupBox16.Text = "Output"
            Label42.Text = "Output1"
            Label21.Text = "Output2"
            Label22.Text = "Output3"
            Label23.Text = "Output4"
            Label6.Text = "Output5"
        End If
    End Sub
End Class
