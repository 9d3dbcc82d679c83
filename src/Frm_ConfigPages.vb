' The tree pages that TreeViewEvents (FrmMain_TreeView.vb) opens and that have no designer page:
' each is Frm_ConfigBlock with the block of IndataConfig_SYDETIX it edits (the write map of
' HMC9000MainF.vb and the Mod_Enum layout enums). Per-channel pages take their channel from the
' index global TreeViewEvents sets before it shows them.

''' <summary>Timers 0-11 (register 5000).</summary>
Public Class Frm_StateDelay
    Inherits Frm_ConfigBlock
    Protected Overrides Sub SetRange()
        AddWords(0, 12, GetType(HMC9000_Config_State), 0)
    End Sub
End Class

''' <summary>Module settings 118-208 (register 5700).</summary>
Public Class Frm_Module
    Inherits Frm_ConfigBlock
    Protected Overrides Sub SetRange()
        AddWords(118, 91, GetType(HMC9000_Config_Module), 118)
    End Sub
End Class

''' <summary>Rated speed and speed sources 13-15, overspeed and speed-signal loss 76-89.</summary>
Public Class Frm_Engine_Speed
    Inherits Frm_ConfigBlock
    Protected Overrides Sub SetRange()
        AddWords(13, 3, GetType(HMC9000_Config_Engine), 12)
        AddWords(76, 14, GetType(HMC9000_Config_Engine), 12)
    End Sub
End Class

''' <summary>Charge failure, rated voltage and the four power alarms 50-75.</summary>
Public Class Frm_Engine_Bat
    Inherits Frm_ConfigBlock
    Protected Overrides Sub SetRange()
        AddWords(50, 26, GetType(HMC9000_Config_Engine), 12)
    End Sub
End Class

''' <summary>Louver, exhaust flap and gearbox control 99-114.</summary>
Public Class Frm_Engine_Window
    Inherits Frm_ConfigBlock
    Protected Overrides Sub SetRange()
        AddWords(99, 16, GetType(HMC9000_Config_Engine), 12)
    End Sub
End Class

''' <summary>ECU display selections 7541-7780 (60 × 4, register 9200) and their names 258-317.</summary>
Public Class Frm_Engine_ECU1
    Inherits Frm_ConfigBlock
    Protected Overrides Sub SetRange()
        AddWords(7541, 240, GetType(HMC9000_Config_ECUDisplay), 7541)
        AddStrings(258, 60)
    End Sub
End Class

''' <summary>Custom XY words 7341-7540 (register 3800).</summary>
Public Class Frm_DefXY
    Inherits Frm_ConfigBlock
    Protected Overrides Sub SetRange()
        AddWords(7341, 200)
    End Sub
End Class

''' <summary>The RPU560 strings 250-257.</summary>
Public Class Frm_RPU560Str
    Inherits Frm_ConfigBlock
    Protected Overrides Sub SetRange()
        AddStrings(250, 8)
    End Sub
End Class

''' <summary>Controller sensor Sensor_Frm_Num (1-10) at 224.</summary>
Public Class Frm_Sensor_9100A
    Inherits Frm_ConfigBlock
    Protected Overrides Sub SetRange()
        AddSensor(224)
    End Sub
End Class

''' <summary>ECU sensor Sensor_Frm_Num (1-20) at 1012; its words are laid out for J1939, not as Sensor_Config.</summary>
Public Class Frm_Sensor_ECU
    Inherits Frm_ConfigBlock
    Protected Overrides Sub SetRange()
        Dim addr As Integer = 1012 + 45 * (Sensor_Frm_Num - 1)
        AddSensorButtons(addr, False)
        AddWords(addr, 45)
    End Sub
End Class

''' <summary>AIN23 sensor Sensor_Frm_Num (1-23 module 1, 24-46 module 2) at 1912.</summary>
Public Class Frm_Sensor_AIN23
    Inherits Frm_ConfigBlock
    Protected Overrides Sub SetRange()
        AddSensor(1912)
    End Sub
End Class

''' <summary>AIN8 sensor Sensor_Frm_Num (1-32, modules 1-4) at 4654.</summary>
Public Class Frm_Sensor_AIN8
    Inherits Frm_ConfigBlock
    Protected Overrides Sub SetRange()
        AddSensor(4654)
    End Sub
End Class

''' <summary>AIN16-M01 sensor Sensor_Frm_Num (1-12) at 6409.</summary>
Public Class Frm_Sensor_AIN16M01
    Inherits Frm_ConfigBlock
    Protected Overrides Sub SetRange()
        AddSensor(6409)
    End Sub
End Class

''' <summary>Difference (1-4) or average (5-7) sensor Sensor_Frm_Num at 6094; +29 .. +44 are channel selections.</summary>
Public Class Frm_Sensor_Diff_Aver
    Inherits Frm_ConfigBlock
    Protected Overrides Sub SetRange()
        Dim addr As Integer = 6094 + 45 * (Sensor_Frm_Num - 1)
        AddButton(IIf(InitValue(1) = 0, "运行状态/通道选择", "Running Status/Channels"), Sub()
                                                                                     Sensor_Addr = addr
                                                                                     ShowDialogOf(New Frm_Range1)
                                                                                 End Sub)
        AddWords(addr, 45)
    End Sub
End Class

''' <summary>Sensor 1 or 2 of the MIO14 attached to the controller, at 7187 / 7232.</summary>
Public Class Frm_Sensor_MIO14_9100
    Inherits Frm_ConfigBlock
    Protected Overrides Sub SetRange()
        Dim addr As Integer = 7187 + 45 * (Sensor_Frm_Num - 1)
        AddSensorButtons(addr, True)
        AddWords(addr, 45, GetType(Sensor_Config), addr)
    End Sub
End Class

''' <summary>Sensor 1 or 2 of a MIO14 module: its 35-word slot at 50 / 85 of IndataConfig_MIO14.</summary>
Public Class Frm_Sensor_MIO14
    Inherits Frm_ConfigBlock
    Protected Overrides Sub SetRange()
        UseMIO14 = True
        AddWords(50 + 35 * (Sensor_Frm_Num - 1), 35)
    End Sub
End Class

''' <summary>The 18 controller inputs at 674, each with its user-defined details (Frm_InPut_User).</summary>
Public Class Frm_Input
    Inherits Frm_ConfigBlock
    Protected Overrides Sub SetRange()
        For k = 1 To 18
            Dim n As Integer = Input_Frm_Num + k - 1
            AddGroup(IIf(InitValue(1) = 0, "输入口", "Input ") & n)
            AddButton(IIf(InitValue(1) = 0, "自定义", "User Custom"), Sub()
                                                                     Input_Addr_PY = 674
                                                                     Realay_define_Num_In = n
                                                                     ShowDialogOf(New Frm_InPut_User)
                                                                 End Sub)
            AddWords(674 + 11 * (k - 1), 11, GetType(Input_Config), 674)
        Next
    End Sub
End Class

''' <summary>The 16 inputs of DIN16 module 1 (3982, Input_Frm_Num 1) or 2 (4158, Input_Frm_Num 17).</summary>
Public Class Frm_Input_DIN16
    Inherits Frm_ConfigBlock
    Protected Overrides Sub SetRange()
        Dim addr As Integer = IIf(Input_Frm_Num = 17, 4158, 3982)
        For k = 1 To 16
            Dim n As Integer = k
            AddGroup(IIf(InitValue(1) = 0, "输入口", "Input ") & (Input_Frm_Num + k - 1))
            AddButton(IIf(InitValue(1) = 0, "自定义", "User Custom"), Sub()
                                                                     Input_Addr_PY = addr
                                                                     Realay_define_Num_In = n
                                                                     ShowDialogOf(New Frm_InPut_DIN16_User)
                                                                 End Sub)
            AddWords(addr + 11 * (k - 1), 11, GetType(Input_Config), addr)
        Next
    End Sub
End Class

''' <summary>The 6 inputs of the MIO14 attached to the controller, at 7121.</summary>
Public Class Frm_Input_MIO14
    Inherits Frm_ConfigBlock
    Protected Overrides Sub SetRange()
        For k = 1 To 6
            Dim n As Integer = k
            AddGroup(IIf(InitValue(1) = 0, "输入口", "Input ") & n)
            AddButton(IIf(InitValue(1) = 0, "自定义", "User Custom"), Sub()
                                                                     Input_Addr_PY = 7121
                                                                     Realay_define_Num_In = n
                                                                     ShowDialogOf(New Frm_InPut_User_MIO14)
                                                                 End Sub)
            AddWords(7121 + 11 * (k - 1), 11, GetType(Input_Config), 7121)
        Next
    End Sub
End Class

''' <summary>The 5 outputs of the MIO14 attached to the controller, at 7277.</summary>
Public Class Frm_Output_MIO14
    Inherits Frm_ConfigBlock
    Protected Overrides Sub SetRange()
        For k = 1 To 5
            Dim n As Integer = k
            AddGroup(IIf(InitValue(1) = 0, "输出口", "Output ") & n)
            AddButton(IIf(InitValue(1) = 0, "自定义", "User Custom"), Sub()
                                                                     Realay_define_Num_Out = n
                                                                     ShowDialogOf(New Frm_Out_Delay_User_MIO14)
                                                                 End Sub)
            AddWords(7277 + 10 * (k - 1), 10, GetType(Output_Config), 7277)
        Next
    End Sub
End Class

''' <summary>
''' Dialog of Frm_Output_Exp for a DOUT16 output whose function is user-defined: the words +4 .. +9
''' of output Realay_define_Num_Out of the module at Output_Addr_PY (4334 / 4494), which the page's
''' row does not edit.
''' </summary>
Public Class Frm_Output_DOUT16_User
    Inherits Frm_ConfigBlock
    Protected Overrides Sub SetRange()
        IsDialog = True
        Text = IIf(InitValue(1) = 0, "自定义输出口", "User Configured Outputs ") & Realay_define_Num_Out
        Dim addr As Integer = Output_Addr_PY + 10 * (Realay_define_Num_Out - 1)
        AddWords(addr + 4, 6, GetType(Output_Config), addr)
    End Sub
End Class
