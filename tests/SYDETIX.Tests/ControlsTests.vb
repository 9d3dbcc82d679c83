Imports System.Windows.Forms

''' <summary>
''' The pages and dialogs built on EditConfig_, SPNSettings and UC_PLC_Function, through their
''' own Load, ReadValue and WriteValue.
''' </summary>
Public Class ControlsTests
    Inherits ProgramState

    <Fact>
    Public Sub EngineRowsShowStoredWordsAndKeyAndTrackEditsLandOnClose()
        Define.IndataConfig_SYDETIX(16) = 120
        Define.IndataConfig_SYDETIX(17) = 3
        Define.IndataConfig_SYDETIX(20) = 300
        ' Droop speed outside the designer's 1-100: shown at the edge, kept as stored.
        Define.IndataConfig_SYDETIX(45) = 500
        Dim fr As New Frm_Engine
        fr.Show()
        Assert.Equal(120D, fr.EditConfig_1.NumValue.Value)
        Assert.Equal(120, fr.EditConfig_1.TrackBar1.Value)
        Assert.Equal(100D, fr.EditConfig_8.NumValue.Value)
        Assert.Equal(300D, fr.EditConfig_3.NumValue.Value)

        TypeInto(fr.EditConfig_3.NumValue, "250")
        Assert.Equal(250L, fr.EditConfig_3.CValue)
        Assert.Equal(250, fr.EditConfig_3.TrackBar1.Value)
        fr.EditConfig_2.TrackBar1.Value = 150
        Assert.Equal(150D, fr.EditConfig_2.NumValue.Value)
        fr.Close()

        Assert.Equal(250US, Define.IndataConfig_SYDETIX(20))
        Assert.Equal(150US, Define.IndataConfig_SYDETIX(19))
        Assert.Equal(500US, Define.IndataConfig_SYDETIX(45))
        Assert.Equal(120US, Define.IndataConfig_SYDETIX(16))
    End Sub

    ''' <summary>
    ''' The overspeed threshold is in 0.1 %, so the stored default 1130 reads 113.0 %
    ''' and a typed 115.5 stores 1155.
    ''' </summary>
    <Fact>
    Public Sub SafetyOverspeedThresholdIsInTenthsOfAPercent()
        Define.IndataConfig_SYDETIX(91) = 1130
        Dim fr As New Frm_Engine_Safety
        fr.Show()
        Assert.Equal(113D, fr.EditConfig_1.NumValue.Value)
        TypeInto(fr.EditConfig_1.NumValue, "115.5")
        fr.Close()
        Assert.Equal(1155US, Define.IndataConfig_SYDETIX(91))
    End Sub

    <Fact>
    Public Sub SpnPageRoundTripsWideNumbersAndBothNames()
        Define.SPN_Frm_Num = 1
        ' Entry 10 (page 1, first box): low word 7001, high word 7002, names 213.
        Define.IndataConfig_SYDETIX(7001) = 61440
        Define.IndataConfig_SYDETIX(7002) = 7
        Define.Config_string_define_CN(213) = "机油压力"
        Define.Config_string_define_US(213) = "Oil Press"
        Dim fr As New Frm_SPN
        fr.Show()
        Assert.Equal(520192UI, fr.SpnSettings1.SPN)
        Assert.Equal("机油压力", fr.SpnSettings1.CN)
        Assert.Equal("Oil Press", fr.SpnSettings1.EN)

        TypeInto(fr.SpnSettings2.NumSPN, "70000")
        fr.SpnSettings2.CN = "燃油 温度"
        fr.SpnSettings2.EN = " Fuel Temp "
        fr.Close()
        ' Entry 11: 70000 = 1 * 65536 + 4464.
        Assert.Equal(4464US, Define.IndataConfig_SYDETIX(7005))
        Assert.Equal(1US, Define.IndataConfig_SYDETIX(7006))
        Assert.Equal("燃油温度", Define.Config_string_define_CN(214))
        Assert.Equal("Fuel Temp", Define.Config_string_define_US(214))
        Assert.Equal(7US, Define.IndataConfig_SYDETIX(7002))
    End Sub

    ''' <summary>
    ''' Choosing "user-defined" for function 3 opens its own custom settings (delay in bytes 18-19
    ''' of record 3); loading a stored "user-defined" opens nothing.
    ''' </summary>
    <Fact>
    Public Sub PlcFunctionRowOpensCustomSettingsOfItsFunction()
        Mod_PLCReadWrite.PLC_Function_Data(2 * 22 + 0) = 1
        Mod_PLCReadWrite.PLC_Function_Data(2 * 22 + 18) = 35
        Dim fr As New Frm_PLC_Function
        Dim delay As Long = -1
        OnDialog = Sub(d) delay = CType(d, Frm_PLC_Function_User).EditConfig_1.CValue
        fr.Show()
        Assert.Equal(-1L, delay)
        Assert.Equal(1, fr.UC_PLC_Function3.ComboBox1.SelectedIndex)

        fr.UC_PLC_Function3.ComboBox1.SelectedIndex = 0
        fr.UC_PLC_Function3.ComboBox1.SelectedIndex = 1
        Assert.Equal(3, CInt(Define.Realay_define_Num_In))
        Assert.Equal(35L, delay)
        fr.Close()
    End Sub

    ''' <summary>
    ''' Choosing "user-defined" for an output opens the custom settings of that output, each time
    ''' with its own record; switching an alarm output whose alarm choice is 1 to function opens none.
    ''' </summary>
    <Fact>
    Public Sub OutputPageOpensEachOutputsOwnCustomSettings()
        Define.Output_Frm_Num = 1
        Define.IndataConfig_SYDETIX(872) = Define.OutputFlag.AlarmFlag
        Define.IndataConfig_SYDETIX(872 + 3) = 1
        Define.IndataConfig_SYDETIX(872 + 8) = 10
        Define.IndataConfig_SYDETIX(882 + 8) = 20
        Dim fr As New Frm_Output
        fr.Show()
        Dim seen As New List(Of Long)
        OnDialog = Sub(d) seen.Add(CType(d, Frm_Out_Delay_User).EditConfig_1.CValue)
        fr.RadioButton1.Checked = True
        fr.RadioButton3.Checked = True
        fr.ComboBox2.SelectedIndex = 1
        fr.ComboBox4.SelectedIndex = 1
        fr.Close()
        Assert.Equal({10L, 20L}, seen)
    End Sub

    ''' <summary>
    ''' Opening and closing the MIO14 speed page keeps the stored alarm types, shows the stored
    ''' return values and keeps a typed one.
    ''' </summary>
    <Fact>
    Public Sub Mio14SpeedPageKeepsStoredAlarmTypesAndReturnValues()
        Define.IndataConfig_SYDETIX(7331) = 1
        Define.IndataConfig_SYDETIX(7335) = 1070
        Define.IndataConfig_SYDETIX(7337) = 1
        Dim fr As New Frm_Speed_MIO14
        fr.Show()
        Assert.Equal(107D, fr.EditConfig_11.NumValue.Value)
        TypeInto(fr.EditConfig_10.NumValue, "112.5")
        fr.Close()
        Assert.Equal(1125US, Define.IndataConfig_SYDETIX(7329))
        Assert.Equal(1070US, Define.IndataConfig_SYDETIX(7335))
        Assert.Equal(1US, Define.IndataConfig_SYDETIX(7331))
        Assert.Equal(1US, Define.IndataConfig_SYDETIX(7337))
    End Sub

    ''' <summary>
    ''' The valid-range bit 0 shown by CheckBox16 survives OK in the output and the
    ''' PLC function dialogs, as in their sister dialogs.
    ''' </summary>
    <Fact>
    Public Sub CustomDialogsKeepTheValidRangeBit()
        Define.Realay_define_Num_Out = 1
        Define.IndataConfig_SYDETIX(872 + 4) = 5
        Dim fo As New Frm_Out_Delay_User
        fo.Show()
        Assert.True(fo.CheckBox16.Checked)
        fo.Button1.PerformClick()
        Assert.Equal(5US, Define.IndataConfig_SYDETIX(872 + 4))

        Define.Realay_define_Num_In = 2
        Mod_PLCReadWrite.PLC_Function_Data(22 + 4) = 5
        Dim fp As New Frm_PLC_Function_User
        fp.Show()
        Assert.True(fp.CheckBox16.Checked)
        Assert.True(fp.CheckBox2.Checked)
        fp.Button1.PerformClick()
        Assert.Equal(5, CInt(Mod_PLCReadWrite.PLC_Function_Data(22 + 4)))

        ' A stored action beyond the list fails the read; OK leaves that word as it was.
        Mod_PLCReadWrite.PLC_Function_Data(22 + 16) = 200
        fp = New Frm_PLC_Function_User
        fp.Show()
        fp.Button1.PerformClick()
        Assert.Equal(200, CInt(Mod_PLCReadWrite.PLC_Function_Data(22 + 16)))
    End Sub
End Class
