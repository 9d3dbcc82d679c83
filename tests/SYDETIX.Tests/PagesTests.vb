Imports System.Windows.Forms

''' <summary>
''' The tree pages built on Frm_ConfigBlock, the designer dialogs they open, Frm_curve's OK and
''' Default paths, and the output-list slip of the BC and status pages.
''' </summary>
Public Class PagesTests
    Inherits ProgramState

    ''' <summary>
    ''' Clicks the page's button of channel k (1-based) and ticks states "valid range" and 1 in the
    ''' dialog of type T before its OK; the page shows the stored word afterwards.
    ''' </summary>
    Private Shared Sub OpenAndTick(Of T As Form)(ByVal page As Form, ByVal k As Integer)
        page.Show()
        OnDialog = Sub(d)
                       CType(d.Controls.Find("CheckBox16", True)(0), CheckBox).Checked = True
                       CType(d.Controls.Find("CheckBox1", True)(0), CheckBox).Checked = True
                       CType(d.Controls.Find("Button1", True)(0), Button).PerformClick()
                   End Sub
        All(Of Button)(page)(k - 1).PerformClick()
    End Sub

    <Fact>
    Public Sub BlockPageShowsItsWordsAndStoresThemOnCloseSaveAndWrite()
        IndataConfig_SYDETIX(5) = 44
        Dim page As New Frm_StateDelay
        page.Show()
        Dim boxes = All(Of NumericUpDown)(page)
        Assert.Equal(12, boxes.Count)
        Assert.Equal(44D, boxes(5).Value)
        boxes(0).Value = 7
        ReadWriteFlag = 2
        page.Enabled = False
        Assert.Equal(7US, IndataConfig_SYDETIX(0))
        Assert.Equal(0, ReadWriteFlag)
        IndataConfig_SYDETIX(1) = 9
        ReadWriteFlag = 1
        page.Enabled = True
        Assert.Equal(9D, boxes(1).Value)
        ' A number typed but not entered gives way to the stored word when Read Config reloads.
        TypeInto(boxes(5), "45")
        ReadWriteFlag = 1
        page.Enabled = False
        page.Enabled = True
        Assert.Equal("44", boxes(5).Text)
        boxes(11).Value = 65535
        page.Close()
        Assert.Equal(65535US, IndataConfig_SYDETIX(11))
    End Sub

    <Fact>
    Public Sub InputPageOpensTheUserDialogOfTheInput()
        Input_Frm_Num = 1
        Using page As New Frm_Input
            OpenAndTick(Of Frm_InPut_User)(page, 3)
            Assert.Equal(3US, IndataConfig_SYDETIX(674 + 22 + 2))
            Assert.Equal(3D, All(Of NumericUpDown)(page)(22 + 2).Value)
        End Using
    End Sub

    <Fact>
    Public Sub Din16PageOpensTheUserDialogOfItsModulesInput()
        Input_Frm_Num = 17
        Using page As New Frm_Input_DIN16
            OpenAndTick(Of Frm_InPut_DIN16_User)(page, 2)
            Assert.Equal(3US, IndataConfig_SYDETIX(4158 + 11 + 2))
        End Using
    End Sub

    <Fact>
    Public Sub Mio14InputPageOpensTheUserDialogOfTheInput()
        Input_Frm_Num = 1
        Using page As New Frm_Input_MIO14
            OpenAndTick(Of Frm_InPut_User_MIO14)(page, 6)
            Assert.Equal(3US, IndataConfig_SYDETIX(7121 + 55 + 2))
        End Using
    End Sub

    <Fact>
    Public Sub Mio14OutputPageOpensTheUserDialogOfTheOutput()
        Output_Frm_Num = 1
        Using page As New Frm_Output_MIO14
            OpenAndTick(Of Frm_Out_Delay_User_MIO14)(page, 2)
            Assert.Equal(3US, IndataConfig_SYDETIX(7277 + 10 + 4))
        End Using
    End Sub

    <Fact>
    Public Sub SensorPageOpensTheRunningStatesOfTheSensor()
        Sensor_Frm_Num = 2
        IndataConfig_SYDETIX(4654 + 45 + 5) = 0
        Using page As New Frm_Sensor_AIN8
            OpenAndTick(Of Frm_SensorRange)(page, 1)
            Assert.Equal(3US, IndataConfig_SYDETIX(4654 + 45 + 5))
        End Using
    End Sub

    <Fact>
    Public Sub DiffAverPageOpensTheStatesAndChannelsOfTheSensor()
        Sensor_Frm_Num = 5
        IndataConfig_SYDETIX(6094 + 180 + 5) = 0
        Using page As New Frm_Sensor_Diff_Aver
            OpenAndTick(Of Frm_Range1)(page, 1)
            Assert.Equal(3US, IndataConfig_SYDETIX(6094 + 180 + 5))
        End Using
    End Sub

    ''' <summary>
    ''' A built-in curve (temperature type 7) saved on OK lands in the 8 X and 8 Y words of the
    ''' sensor, which then takes the custom curve type 2.
    ''' </summary>
    <Fact>
    Public Sub CurveOkWritesTheEightPointsOfTheSensor()
        Sensor_Frm_Num = 1
        IndataConfig_SYDETIX(224) = 2
        IndataConfig_SYDETIX(226) = 7
        Using page As New Frm_Sensor_9100A
            page.Show()
            OnDialog = Sub(d) CType(d, Frm_curve).Button1.PerformClick()
            All(Of Button)(page)(1).PerformClick()
        End Using
        Assert.Equal(New UShort() {0, 21, 28, 39, 56, 116, 258, 300}, IndataConfig_SYDETIX.Skip(224 + 29).Take(8).ToArray())
        Assert.Equal(New UShort() {140, 110, 100, 90, 80, 60, 40, 20}, IndataConfig_SYDETIX.Skip(224 + 37).Take(8).ToArray())
        Assert.Equal(2US, IndataConfig_SYDETIX(226))
    End Sub

    ''' <summary>
    ''' The Default of a 0-5 V curve is 0-5.0 V, stored in 0.1 V as 0 and 50.
    ''' </summary>
    <Fact>
    Public Sub CurveDefaultOfAVoltageSensorIsZeroToFiveVolts()
        Sensor_Frm_Num = 1
        IndataConfig_SYDETIX(224) = 2
        IndataConfig_SYDETIX(225) = 1
        IndataConfig_SYDETIX(226) = 2
        Using page As New Frm_Sensor_9100A
            page.Show()
            OnDialog = Sub(d)
                           CType(d, Frm_curve).Button4.PerformClick()
                           CType(d, Frm_curve).Button1.PerformClick()
                       End Sub
            All(Of Button)(page)(1).PerformClick()
        End Using
        Assert.Equal(0US, IndataConfig_SYDETIX(224 + 29))
        Assert.Equal(50US, IndataConfig_SYDETIX(224 + 30))
    End Sub

    <Fact>
    Public Sub Dout16PageOpensTheUserDialogOfItsModulesOutput()
        Output_Frm_Num = 17
        ' DO3 is stored as an alarm output whose alarm choice is 1: switching it to function opens
        ' no dialog.
        IndataConfig_SYDETIX(4494 + 20) = OutputFlag.AlarmFlag
        IndataConfig_SYDETIX(4494 + 20 + 3) = 1
        Using page As New Frm_Output_Exp
            page.Show()
            Dim opened As Integer = 0
            OnDialog = Sub(d) opened += 1
            page.RadioButton5.Checked = True
            Assert.Equal(0, opened)
            OnDialog = Sub(d)
                           All(Of NumericUpDown)(d)(0).Value = 6
                           All(Of Button)(d).First(Function(b) b.DialogResult = DialogResult.OK).PerformClick()
                       End Sub
            page.ComboBox6.SelectedIndex = 1
            ' The page's labels list DO3 with the function just chosen.
            Dim label As String = Nothing
            OnDialog = Sub(d) label = All(Of ListBox)(d)(0).Items(2)
            page.Print_Label_Button.PerformClick()
            Assert.Equal("DO3  " & GetLanString(1, ParaSet.Output_C, ParaSet.Output_E), label)
        End Using
        Assert.Equal(6US, IndataConfig_SYDETIX(4494 + 20 + 4))
    End Sub

    ''' <summary>
    ''' The BC and status pages relabel entry 1 on their own copies of the output lists.
    ''' </summary>
    <Fact>
    Public Sub BcAndStatusPagesLeaveTheOutputListsAlone()
        Dim pages As Form() = {New Frm_BCInterface, New Frm_StatusInterface}
        For Each page In pages
            page.Show()
            page.Close()
        Next
        Assert.Equal("001 自定义", ParaSet.Output_C(1))
        Assert.Equal("001 User Custom", ParaSet.Output_E(1))
    End Sub
End Class
