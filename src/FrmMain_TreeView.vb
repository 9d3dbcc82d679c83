' Opens the page that belongs to the selected tree node and sets the main window title to match.
' TreeViewEvents takes the node's numeric tag from Tag_treeview. A first Select Case picks the
' model name for the title. A second Select Case chooses the child form in fr and, for forms that
' show numbered pages, also sets a shared page number such as Sensor_Frm_Num, Input_Frm_Num,
' Output_Frm_Num, SPN_Frm_Num or Interface_Num. The chosen form is then shown maximized as an MDI
' child with its Click event routed to GetText.
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' TextStr is the caption of the selected node and is copied to Label1 and to the opened form's
    ''' title.
    ''' </summary>
    Sub TreeViewEvents(ByVal TextStr As String)
        Select Case Tag_treeview
            ' Any tag from &H110000 upward lands here, including &H150000, &H200000 and &H210000.
            Case Is >= &H110000
                ' A model name is shown only when the device reports the same code as ControlType;
                ' otherwise the title shows the checking text. For example, ControlType 9120 with
                ' RealTimeData(86) = 9100 gives the checking text, not SYDETIXA.
                If ControlType = 9100 Then
                    If (RealTimeData(86) = 9100) Then 'y源
                        Text = "SYDETIXA"
                    Else
                        ' InitValue(1) = 0 selects the Chinese text, and any other value selects
                        ' the English text.
                        Text = CStr(IIf(InitValue(1) = 0, "型号检测中", "Type is checking ")) 'y源
                    End If
                ElseIf ControlType = 9120 Then
                    If (RealTimeData(86) = 9120) Then 'y源
                        Text = "SYDETIXS"
                    Else
                        Text = CStr(IIf(InitValue(1) = 0, "型号检测中", "Type is checking ")) 'y源
                    End If
                ElseIf ControlType = &H23A Then
                    If (RealTimeData(5) = &H23A) Then 'y源
                        Text = "MIO14"
                    Else
                        Text = CStr(IIf(InitValue(1) = 0, "型号检测中", "Type is checking ")) 'y源
                    End If
                ElseIf (RealTimeData(86) = 9100) Then
                    Text = "SYDETIXA"
                Else
                    Text = CStr(IIf(InitValue(1) = 0, "型号检测中", "Type is checking "))  'y源
                End If
            Case Else
                ' Below &H110000 the model comes from InitValue(0). Any unrecognized value falls
                ' back to SYDETIXA.
                If InitValue(0) = "SYDETIXA" Then
                    Text = "SYDETIXA"
                ElseIf InitValue(0) = "SYDETIXS" Then
                    Text = "SYDETIXS"
                ElseIf InitValue(0) = "MIO14" Then
                    Text = "MIO14"
                Else
                    Text = "SYDETIXA"
                End If
        End Select


        ' The title has already been set at this point, so a tag with no matching page still
        ' leaves the new model name in the title.
        Select Case Tag_treeview
            Case &H100000 '根节点-CAN
                fr = Frm_StateDelay
            Case &H101000      '发动机参数
                fr = Frm_Engine
            Case &H101100     '发动机ECU1/2
                fr = Frm_Engine_ECU1
            Case &H101200 '发动机蓄电池
                fr = Frm_Engine_Bat
            Case &H101300 '发动机车速
                fr = Frm_Engine_Speed
            Case &H101400     '发动机车速1634
                fr = Frm_Engine_Speed1
            Case &H101500 '安保设置
                fr = Frm_Engine_Safety
            Case &H101600 '发动机转速刷窗
                fr = Frm_Engine_Window
            Case &H102000 '模块参数
                fr = Frm_Module
            Case &H104000
                fr = Frm_Prelubrication
            Case &H105000
                Sensor_Frm_Num = 1
                fr = Frm_Sensor_9100A
            Case &H105100, &H105200, &H105300, &H105400, &H105500, &H105600, &H105700, &H105800, &H105900
                ' Each &H100 step in the tag moves one page. For example, &H105300 - &H105000 =
                ' &H300, shifted right by 8 gives 3, plus 1 gives page 4. The tags listed here
                ' cover pages 2 to 10.
                Sensor_Frm_Num = ((Tag_treeview - &H105000) >> 8) + 1
                fr = Frm_Sensor_9100A
            Case &H106000
                Input_Frm_Num = 1
                fr = Frm_Input

            Case &H107000 '数字量输出
                Output_Frm_Num = 1
                fr = Frm_Output
            Case &H108000
                Sensor_Frm_Num = 1
                fr = Frm_Sensor_ECU
            Case &H108001, &H108002, &H108003, &H108004, &H108005, &H108006, &H108007, &H108008, &H108009, &H10800A, &H10800B, &H10800C, &H10800D, &H10800E, &H10800F, &H108010, &H108011, &H108012, &H108013
                ' The shift by 0 leaves the value unchanged, so the low digits are the page
                ' offset. For example, &H108005 gives page 6, and the listed tags cover pages 2 to
                ' 20.
                Sensor_Frm_Num = ((Tag_treeview - &H108000) >> 0) + 1
                fr = Frm_Sensor_ECU
            Case &H109000
                Sensor_Frm_Num = 1
                fr = Frm_Sensor_AIN23
            Case &H109000
                Sensor_Frm_Num = 1
                fr = Frm_Sensor_AIN23
            Case &H109001, &H109002, &H109003, &H109004, &H109005, &H109006, &H109007, &H109008, &H109009, &H10900A, &H10900B, &H10900C, &H10900D, &H10900E, &H10900F, &H109010, &H109011, &H109012, &H109013, &H109014, &H109015, &H109016
                ' The listed tags cover pages 2 to 23; for example, &H109016 gives 22 + 1 = 23.
                Sensor_Frm_Num = ((Tag_treeview - &H109000) >> 0) + 1
                fr = Frm_Sensor_AIN23
            Case &H109100
                Sensor_Frm_Num = 24
                fr = Frm_Sensor_AIN23
            Case &H109101, &H109102, &H109103, &H109104, &H109105, &H109106, &H109107, &H109108, &H109109, &H10910A, &H10910B, &H10910C, &H10910D, &H10910E, &H10910F, &H109110, &H109111, &H109112, &H109113, &H109114, &H109115, &H109116
                ' This second block continues the numbering at page 24, so &H109116 gives 22 + 24
                ' = 46.
                Sensor_Frm_Num = ((Tag_treeview - &H109100) >> 0) + 24
                fr = Frm_Sensor_AIN23
            Case &H10A000 '开关量1
                Input_Frm_Num = 1
                fr = Frm_Input_DIN16
            Case &H10A100 '开关量17
                Input_Frm_Num = 17
                fr = Frm_Input_DIN16
            Case &H10B000 '数字量DO1_b开始
                Output_Frm_Num = 1
                fr = Frm_Output_Exp
            Case &H10B100
                Output_Frm_Num = 17
                fr = Frm_Output_Exp
            Case &H10C000
                Sensor_Frm_Num = 1
                fr = Frm_Sensor_AIN8
            Case &H10C001, &H10C002, &H10C003, &H10C004, &H10C005, &H10C006, &H10C007
                ' AIN8 uses four blocks of eight pages: &H10C0xx gives 1 to 8, &H10C1xx gives 9 to
                ' 16, &H10C2xx gives 17 to 24, and &H10C3xx gives 25 to 32. For example, &H10C207
                ' gives 7 + 17 = 24.
                Sensor_Frm_Num = ((Tag_treeview - &H10C000) >> 0) + 1
                fr = Frm_Sensor_AIN8
            Case &H10C100
                Sensor_Frm_Num = 9
                fr = Frm_Sensor_AIN8
            Case &H10C101, &H10C102, &H10C103, &H10C104, &H10C105, &H10C106, &H10C107
                Sensor_Frm_Num = ((Tag_treeview - &H10C100) >> 0) + 9
                fr = Frm_Sensor_AIN8
            Case &H10C200
                Sensor_Frm_Num = 17
                fr = Frm_Sensor_AIN8
            Case &H10C201, &H10C202, &H10C203, &H10C204, &H10C205, &H10C206, &H10C207
                Sensor_Frm_Num = ((Tag_treeview - &H10C200) >> 0) + 17
                fr = Frm_Sensor_AIN8
            Case &H10C300
                Sensor_Frm_Num = 25
                fr = Frm_Sensor_AIN8
            Case &H10C301, &H10C302, &H10C303, &H10C304, &H10C305, &H10C306, &H10C307
                Sensor_Frm_Num = ((Tag_treeview - &H10C300) >> 0) + 25
                fr = Frm_Sensor_AIN8
            Case &H10D000 'AIN16MO1
                Sensor_Frm_Num = 1
                fr = Frm_Sensor_AIN16M01
            Case &H10D001, &H10D002, &H10D003, &H10D004, &H10D005, &H10D006, &H10D007, &H10D008, &H10D009, &H10D00A, &H10D00B
                ' The listed tags cover pages 2 to 12. &H10D00C, the next tag, opens a different
                ' form and sets no page number.
                Sensor_Frm_Num = ((Tag_treeview - &H10D000) >> 0) + 1
                fr = Frm_Sensor_AIN16M01
            Case &H10D00C
                fr = Frm_M01
            Case &H10E000 'DIFFAverage
                Sensor_Frm_Num = 1
                fr = Frm_Sensor_Diff_Aver
            Case &H10E001, &H10E002, &H10E003, &H10E004, &H10E005, &H10E006
                ' The listed tags cover pages 2 to 7.
                Sensor_Frm_Num = ((Tag_treeview - &H10E000) >> 0) + 1
                fr = Frm_Sensor_Diff_Aver
            Case &H10F000
                Sensor_Frm_Num = 1
                fr = Frm_Sensor_MIO14_9100
            Case &H10F001
                Sensor_Frm_Num = 2
                fr = Frm_Sensor_MIO14_9100
            Case &H10F100
                Input_Frm_Num = 1
                fr = Frm_Input_MIO14
            Case &H10F200 'MIO14数字量输出 1
                Output_Frm_Num = 1
                fr = Frm_Output_MIO14
            Case &H10F300 'MIO14转速计算
                fr = Frm_Speed_MIO14
            Case &H10F400 'MIO14560转速
                fr = Frm_RPU560Str
            Case &H10FF00
                ' SPN page numbers start at 0, while the sensor, input and output pages start at
                ' 1.
                Define.SPN_Frm_Num = 0
                fr = Frm_SPN
            Case &H10FF01
                Define.SPN_Frm_Num = 1
                fr = Frm_SPN
            Case &H10FF02
                Define.SPN_Frm_Num = 2
                fr = Frm_SPN
            Case &H10FF03
                Define.SPN_Frm_Num = 3
                fr = Frm_SPN
            Case &H10FF10
                fr = Frm_DefXY
            Case &H10FF20
                fr = Frm_CustomInterface
                ' Setting the number after fr is assigned still takes effect before the form is
                ' shown, because Show is called only at the end.
                Interface_Num = 0
            Case &H10FF21
                fr = Frm_CustomInterface
                Interface_Num = 1
            Case &H10FF22
                fr = Frm_CustomInterface
                Interface_Num = 2
            Case &H10FF23
                fr = Frm_CustomInterface
                Interface_Num = 3
            Case &H10FF24
                fr = Frm_CustomInterface
                Interface_Num = 4
            Case &H10FF2A
                fr = Frm_BCInterface
            Case &H10FF2B
                fr = Frm_StatusInterface
            ' These five tags share one form and set no page number here.
            Case &H100010, &H100011, &H100012, &H100013, &H100014
                fr = Frm_Sensor_Enable
            Case &H10FFFF 'Frm_PLC
                fr = Frm_PLC
            Case &H110000
                fr = Frm_HMC9000_Data
            Case &H110100
                fr = Frm_HMC9000_IO
            Case &H110200
                fr = Frm_HMC9000_Event
            Case &H110201
                fr = Frm_HMC9000_Recording
            Case &H110300
                fr = Frm_HMC9000_ECUData
            Case &H111000
                fr = Frm_AIN8_Data
            Case &H112000
                fr = Frm_AIN23_Data
            Case &H113000
                fr = Frm_DIN16_Data
            Case &H114000
                fr = Frm_DOUT16_Data
            Case &H115000
                fr = Frm_AIN16_M01_Data
            Case &H116000
                fr = Frm_DifAve_Data
            Case &H120000 'PLC激励数据
                fr = Frm_Calibrate_DateTime
            Case &H121000 '激励系数数据
                fr = Frm_Calibrate_VoltCurrent
            Case &H150000 '起动机电流、转速传感器、喷油比例阀
                fr = Frm_RPU560
            Case &H151000 'Mio14
                fr = Frm_Sensor_MIO14
                Sensor_Frm_Num = 1
            Case &H152000
                fr = Frm_Sensor_MIO14
                Sensor_Frm_Num = 2
            Case &H200000
                fr = Frm_RPU560_Data
            Case &H210000
                fr = Frm_Calibrate_560B
            Case Else
                ' An unmatched tag leaves before any form is touched. The title set above then
                ' stays without the version suffix.
                Exit Sub
        End Select
        ' Removing the handler before adding it keeps a single GetText handler on the form, even
        ' when the same form instance is opened again. Without the removal, each selection would
        ' add another call. RemoveHandler does nothing when the handler is not yet attached.
        RemoveHandler fr.Click, AddressOf GetText
        AddHandler fr.Click, AddressOf GetText
        Label1.Text = TextStr
        ' Text is rebuilt by the first Select Case on every call, so the suffix is not appended
        ' twice.
        Text = Text & "  V1.0.0.1"
        fr.Text = TextStr
        fr.AutoScroll = True
        ' AutoSize on a maximized MDI child larger than the window resizes it back and forth
        ' without end under Mono: the window stops painting and no timer or dialog gets a turn.
        fr.AutoSize = False
        fr.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        ' MdiParent is set before Show so the form opens inside the main window rather than as a
        ' separate window.
        fr.MdiParent = Me
        ' With ControlBox off, the page has no caption buttons, so the user switches pages only
        ' through the tree.
        fr.ControlBox = False
        fr.WindowState = System.Windows.Forms.FormWindowState.Maximized
        fr.Show()
    End Sub

    ''' <summary>
    ''' A click on the page collapses the auto-hidden tool panel, as a click on the caption does.
    ''' </summary>
    Sub GetText(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The sender and event arguments are ignored, so a click on any page form ends in the same
        ' Label1_Click call.
        Label1_Click()
    End Sub

End Class
