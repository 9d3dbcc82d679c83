Imports System.IO.Ports

Imports Newtonsoft.Json


Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' In this method PNodeIndex and ChildIndex are only read, to decide whether the data
    ''' calibration node is added and tagged.
    ''' </summary>
    Dim PNodeIndex As Integer '父节点索引
    Dim ChildIndex As Integer '子节点索引


    ''' <summary>
    ''' Rebuilds the whole navigation tree in the language chosen by InitValue(1), tags each node
    ''' with its Addr_ItemSelect page, then prunes extension modules and monitoring views. Tagging
    ''' and pruning address nodes by position, so the Chinese and English branches must add the same
    ''' nodes in the same order.
    ''' </summary>
    Public Sub TreeLanguage_9100A()
        ' 0 builds the Chinese tree and 1 the English one. For any other value neither branch
        ' runs, and the tag steps below then index into whatever tree is already present.
        If InitValue(1) = 0 Then
            ' Clearing first keeps a rebuild from appending a second copy of every group, which
            ' would leave the tag steps addressing the old nodes.
            TreeView1.Nodes.Clear()
            TreeView1.BeginUpdate()
            '==================================================================
            TreeView1.Nodes.Add("模块配置")
            ' These 14 children sit at indices 0 to 13, and every tag below depends on that order;
            ' index 9 is the extension module group and 12 the interface group.
            With TreeView1.Nodes(0).Nodes
                .Add("模块设置")
                .Add("定时器设置")
                .Add("发动机设置")
                .Add("预润滑设置")
                .Add("模拟传感器设置")
                .Add("开关量输入口设置")
                .Add("开关量输出口设置")
                .Add("ECU传感器设置")
                .Add("差值/平均值传感器")
                .Add("扩展模块")
                .Add("自定义SPN码")
                .Add("自定义协议")
                .Add("界面设置")
                .Add("PLC")
            End With
            With TreeView1.Nodes(0).Nodes(2).Nodes
                .Add("发动机选项")
                .Add("ECU参数显示设置")
                .Add("电源设置")
                .Add("转速设置")
                .Add("调速设置")
                .Add("百叶窗/排气挡板设置")
            End With
            With TreeView1.Nodes(0).Nodes(4).Nodes
                .Add("自定义传感器1")
                .Add("自定义传感器2")
                .Add("自定义传感器3")
                .Add("自定义传感器4")
                .Add("自定义传感器5")
                .Add("自定义传感器6")
                .Add("自定义传感器7")
                .Add("自定义传感器8")
                .Add("自定义传感器9")
                .Add("自定义传感器10")
            End With
            With TreeView1.Nodes(0).Nodes(7).Nodes
                ' Twenty children at indices 0 to 19, matching the ECU sensor tag loop.
                For i = 1 To 20
                    .Add("ECU传感器设置" & i)
                Next
            End With
            ' Differences take indices 0 to 3 and averages 4 to 6, matching the DiffSensor and
            ' AverageSensor tags.
            With TreeView1.Nodes(0).Nodes(8).Nodes
                For i = 1 To 4
                    .Add("差值传感器" & i)
                Next
                For i = 1 To 3
                    .Add("平均值传感器" & i)
                Next
            End With
            With TreeView1.Nodes(0).Nodes(9).Nodes
                .Add("AIN23(传感器扩展模块)")
                .Add("DIN16(扩展输入模块)")
                .Add("DOUT16(扩展输出模块)")
                .Add("AIN8(传感器扩展模块)")
                .Add("AIN16M01(传感器扩展模块)")
                .Add("MIO14(安保扩展模块)")
                .Add("RPU560字符串")
            End With
            With TreeView1.Nodes(0).Nodes(9).Nodes(0).Nodes
                .Add("模块1")
                .Add("模块2")
            End With
            ' Each AIN23 module gets its enable node at index 0 and 23 sensors at 1 to 23, so each
            ' module node has 24 children.
            For i = 0 To 1
                With TreeView1.Nodes(0).Nodes(9).Nodes(0).Nodes(i).Nodes
                    .Add("AIN23-" & (i + 1) & "模块使能")
                    For j = 1 To 23
                        .Add("可编程传感器" & j)
                    Next
                End With
            Next
            With TreeView1.Nodes(0).Nodes(9).Nodes(1).Nodes
                .Add("模块1")
                .Add("模块2")
            End With
            With TreeView1.Nodes(0).Nodes(9).Nodes(2).Nodes
                .Add("模块1")
                .Add("模块2")
            End With
            With TreeView1.Nodes(0).Nodes(9).Nodes(3).Nodes
                .Add("模块1")
                .Add("模块2")
            End With
            ' Same layout for AIN8: enable node at index 0, sensors at 1 to 8.
            For i = 0 To 1
                With TreeView1.Nodes(0).Nodes(9).Nodes(3).Nodes(i).Nodes
                    .Add("AIN8-" & (i + 1) & "模块使能")
                    For j = 1 To 8
                        .Add("可编程传感器" & j)
                    Next
                End With
            Next
            ' 14 children in all: the enable node, 12 sensors, then the current output, matching
            ' AIN16M01_Config1 to AIN16M01_Config14 below.
            With TreeView1.Nodes(0).Nodes(9).Nodes(4).Nodes
                .Add("AIN16M01模块使能")
                For j = 1 To 12
                    .Add("可编程传感器" & j)
                Next
                .Add("电流输出")
            End With
            With TreeView1.Nodes(0).Nodes(9).Nodes(5).Nodes
                .Add("可编程传感器1")
                .Add("可编程传感器2")
                .Add("输入口1-6")
                .Add("输出口1-5")
                .Add("转速设置")
            End With
            With TreeView1.Nodes(0).Nodes(10).Nodes
                .Add("SPN01-10")
                .Add("SPN11-20")
                .Add("SPN21-30")
                .Add("SPN31-40")
            End With
            With TreeView1.Nodes(0).Nodes(12).Nodes
                .Add("界面自定义")
                .Add("备车界面自定义")
                .Add("状态界面自定义")
            End With
            With TreeView1.Nodes(0).Nodes(12).Nodes(0).Nodes
                .Add("界面1")
                .Add("界面2")
                .Add("界面3")
                .Add("界面4")
                .Add("界面5")
            End With
            '=================================================================================
            TreeView1.Nodes.Add("模块监控")
            With TreeView1.Nodes(1).Nodes
                .Add("SYDETIXA数据监控")
                .Add("AIN8数据监控")
                .Add("AIN23数据监控")
                .Add("DIN16数据监控")
                .Add("DOUT16数据监控")
                .Add("AIN16-M01数据监控")
                .Add("差值/平均值传感器数据监控")
            End With
            With TreeView1.Nodes(1).Nodes(0).Nodes
                .Add("状态监控")
                .Add("ECU数据显示")
                .Add("I/O口监控")
                .Add("历史记录")
                .Add("事件记录")
            End With
            TreeView1.Nodes.Add("模块校准")
            TreeView1.Nodes(2).Nodes.Add("日期/时间及累计数据")
            ' This node exists only under this condition. The tag step for Nodes(2).Nodes(1) tests
            ' the same condition, so both checks must change together or tagging fails on a
            ' missing node.
            If PNodeIndex = 2 And ChildIndex = 1 Then
                TreeView1.Nodes(2).Nodes.Add("数据校准")
            End If
            '===============================================================================
        ElseIf InitValue(1) = 1 Then
            TreeView1.Nodes.Clear()
            '=====================================================================
            TreeView1.Nodes.Add("Edit Config")
            ' Must mirror the Chinese list item for item; only the text may differ.
            With TreeView1.Nodes(0).Nodes
                .Add("Module")
                .Add("Timers")
                .Add("Engine")
                .Add("Prelubrication")
                .Add("Sensor")
                .Add("Digital Inputs")
                .Add("Digital Outputs")
                .Add("ECU Sensor")
                .Add("Difference/Average")
                .Add("Extension Module")
                .Add("SPN")
                .Add("Custom Protocol")
                .Add("Interface")
                .Add("PLC")
            End With
            With TreeView1.Nodes(0).Nodes(2).Nodes
                .Add("Engine Options")
                .Add("ECU Parameter Display")
                .Add("Power Settings")
                .Add("Speed Settings")
                .Add("Adjust Setting")
                .Add("Window/Exhaust Affle")

            End With
            With TreeView1.Nodes(0).Nodes(4).Nodes
                .Add("User Sensor1")
                .Add("User Sensor2")
                .Add("User Sensor3")
                .Add("User Sensor4")
                .Add("User Sensor5")
                .Add("User Sensor6")
                .Add("User Sensor7")
                .Add("User Sensor8")
                .Add("User Sensor9")
                .Add("User Sensor10")
            End With
            With TreeView1.Nodes(0).Nodes(7).Nodes
                For i = 1 To 20
                    .Add("ECU Sensor" & i)
                Next
            End With
            With TreeView1.Nodes(0).Nodes(8).Nodes
                For i = 1 To 4
                    .Add("Difference " & i)
                Next
                For i = 1 To 3
                    .Add("Average " & i)
                Next
            End With
            With TreeView1.Nodes(0).Nodes(9).Nodes
                .Add("AIN23 Module")
                .Add("DIN6 Module")
                .Add("DOUT6 Module")
                .Add("AIN8 Module")
                .Add("AIN16M01 Module")
                .Add("MIO14")
                .Add("RPU560")
            End With
            With TreeView1.Nodes(0).Nodes(9).Nodes(0).Nodes
                .Add("Module 1")
                .Add("Module 2")
            End With
            For i = 0 To 1
                With TreeView1.Nodes(0).Nodes(9).Nodes(0).Nodes(i).Nodes
                    .Add("AIN23-" & (i + 1) & " Module Enable")
                    For j = 1 To 23
                        .Add("Sensor " & j)
                    Next
                End With
            Next

            With TreeView1.Nodes(0).Nodes(9).Nodes(1).Nodes
                .Add("Module 1")
                .Add("Module 2")
            End With
            With TreeView1.Nodes(0).Nodes(9).Nodes(2).Nodes
                .Add("Module 1")
                .Add("Module 2")
            End With
            With TreeView1.Nodes(0).Nodes(9).Nodes(3).Nodes
                .Add("Module 1")
                .Add("Module 2")
            End With
            For i = 0 To 1
                With TreeView1.Nodes(0).Nodes(9).Nodes(3).Nodes(i).Nodes
                    .Add("AIN8-" & (i + 1) & " Module Enable")
                    For j = 1 To 8
                        .Add("Sensor " & j)
                    Next
                End With
            Next

            With TreeView1.Nodes(0).Nodes(9).Nodes(4).Nodes
                .Add("AIN16M01 Module Enable")
                For j = 1 To 12
                    .Add("Sensor " & j)
                Next
                .Add("Current Output")
            End With

            With TreeView1.Nodes(0).Nodes(9).Nodes(5).Nodes
                .Add("Sensor 1")
                .Add("Sensor 2")
                .Add("Input 1-6")
                .Add("Output 1-5")
                .Add("Speed Setting")
            End With
            With TreeView1.Nodes(0).Nodes(10).Nodes
                .Add("SPN01-10")
                .Add("SPN11-20")
                .Add("SPN21-30")
                .Add("SPN31-40")
            End With
            With TreeView1.Nodes(0).Nodes(12).Nodes
                .Add("Custom Interface")
                .Add("Preparation Interface")
                .Add("Status Custom Interface")
            End With
            With TreeView1.Nodes(0).Nodes(12).Nodes(0).Nodes
                .Add("Interface 1")
                .Add("Interface 2")
                .Add("Interface 3")
                .Add("Interface 4")
                .Add("Interface 5")
            End With
            '=================================================================================
            TreeView1.Nodes.Add("Module Monitoring")
            With TreeView1.Nodes(1).Nodes
                .Add("Data Display(SYDETIXA)")
                .Add("Data Display(AIN8)")
                .Add("Data Display(AIN23)")
                .Add("Data Display(DIN16)")
                .Add("Data Display(DOUT16)")
                .Add("Data Display(AIN16-M01)")
                .Add("Data Display(Diff/Aver)")
            End With
            With TreeView1.Nodes(1).Nodes(0).Nodes
                .Add("State Display")
                .Add("ECU Display")
                .Add("I/O Display")
                .Add("Alarm Log")
                .Add("Event Log")
            End With
            TreeView1.Nodes.Add("Module Adjust")
            TreeView1.Nodes(2).Nodes.Add("Data/Time And Accumulation")
            ' Same condition as the Chinese branch and the tag step below.
            If PNodeIndex = 2 And ChildIndex = 1 Then
                TreeView1.Nodes(2).Nodes.Add("Data Adjust")
            End If
        End If
        ' Tags are set on the full tree before any removal, because the removals below shift
        ' indices. The root groups carry the same tag as their first child, so selecting a group
        ' opens that child's page.
        TreeView1.Nodes(0).Tag = Addr_ItemSelect.SYDETIXA_Config   '记录节点类型
        TreeView1.Nodes(0).Nodes(0).Tag = Addr_ItemSelect.SYDETIXA_Config
        TreeView1.Nodes(0).Nodes(1).Tag = Addr_ItemSelect.Timer_Config
        TreeView1.Nodes(0).Nodes(2).Tag = Addr_ItemSelect.Engine_Config
        TreeView1.Nodes(0).Nodes(3).Tag = Addr_ItemSelect.Prelube_Config
        TreeView1.Nodes(0).Nodes(4).Tag = Addr_ItemSelect.Sensor_Config
        TreeView1.Nodes(0).Nodes(5).Tag = Addr_ItemSelect.DigitalInput_config
        TreeView1.Nodes(0).Nodes(6).Tag = Addr_ItemSelect.DigitalOutput_config
        TreeView1.Nodes(0).Nodes(7).Tag = Addr_ItemSelect.ECUSensor_Config
        TreeView1.Nodes(0).Nodes(8).Tag = Addr_ItemSelect.DiffSensor_config
        TreeView1.Nodes(0).Nodes(9).Tag = Addr_ItemSelect.ExtModField
        TreeView1.Nodes(0).Nodes(10).Tag = Addr_ItemSelect.SPNCode_config
        TreeView1.Nodes(0).Nodes(11).Tag = Addr_ItemSelect.Custom_config
        TreeView1.Nodes(0).Nodes(12).Tag = Addr_ItemSelect.Interface_config
        TreeView1.Nodes(0).Nodes(13).Tag = Addr_ItemSelect.PLC_config
        ' Engine options repeats its parent's Engine_Config tag for the same reason.
        TreeView1.Nodes(0).Nodes(2).Nodes(0).Tag = Addr_ItemSelect.Engine_Config
        TreeView1.Nodes(0).Nodes(2).Nodes(1).Tag = Addr_ItemSelect.ECUDis_config
        TreeView1.Nodes(0).Nodes(2).Nodes(2).Tag = Addr_ItemSelect.Power_config
        TreeView1.Nodes(0).Nodes(2).Nodes(3).Tag = Addr_ItemSelect.Speed_config
        TreeView1.Nodes(0).Nodes(2).Nodes(4).Tag = Addr_ItemSelect.Regulate_config
        TreeView1.Nodes(0).Nodes(2).Nodes(5).Tag = Addr_ItemSelect.LouverExAirBaffle_config
        TreeView1.Nodes(0).Nodes(4).Nodes(0).Tag = Addr_ItemSelect.Sensor1_config
        TreeView1.Nodes(0).Nodes(4).Nodes(1).Tag = Addr_ItemSelect.Sensor2_config
        TreeView1.Nodes(0).Nodes(4).Nodes(2).Tag = Addr_ItemSelect.Sensor3_config
        TreeView1.Nodes(0).Nodes(4).Nodes(3).Tag = Addr_ItemSelect.Sensor4_config
        TreeView1.Nodes(0).Nodes(4).Nodes(4).Tag = Addr_ItemSelect.Sensor5_config
        TreeView1.Nodes(0).Nodes(4).Nodes(5).Tag = Addr_ItemSelect.Sensor6_config
        TreeView1.Nodes(0).Nodes(4).Nodes(6).Tag = Addr_ItemSelect.Sensor7_config
        TreeView1.Nodes(0).Nodes(4).Nodes(7).Tag = Addr_ItemSelect.Sensor8_config
        TreeView1.Nodes(0).Nodes(4).Nodes(8).Tag = Addr_ItemSelect.Sensor9_config
        TreeView1.Nodes(0).Nodes(4).Nodes(9).Tag = Addr_ItemSelect.Sensor10_config
        TreeView1.Nodes(0).Nodes(8).Nodes(0).Tag = Addr_ItemSelect.DiffSensor1_config
        TreeView1.Nodes(0).Nodes(8).Nodes(1).Tag = Addr_ItemSelect.DiffSensor2_config
        TreeView1.Nodes(0).Nodes(8).Nodes(2).Tag = Addr_ItemSelect.DiffSensor3_config
        TreeView1.Nodes(0).Nodes(8).Nodes(3).Tag = Addr_ItemSelect.DiffSensor4_config
        TreeView1.Nodes(0).Nodes(8).Nodes(4).Tag = Addr_ItemSelect.AverageSensor1_config
        TreeView1.Nodes(0).Nodes(8).Nodes(5).Tag = Addr_ItemSelect.AverageSensor2_config
        TreeView1.Nodes(0).Nodes(8).Nodes(6).Tag = Addr_ItemSelect.AverageSensor3_config
        ' The loop assumes the 20 ECU sensor values are consecutive in Addr_ItemSelect: ECU sensor
        ' 6 at index 5 gets ECUSenMin_config + 5.
        For i = 0 To 19
            TreeView1.Nodes(0).Nodes(7).Nodes(i).Tag = Addr_ItemSelect.ECUSenMin_config + i
        Next

        TreeView1.Nodes(0).Nodes(9).Nodes(0).Tag = Addr_ItemSelect.AIN23_config
        TreeView1.Nodes(0).Nodes(9).Nodes(0).Nodes(0).Tag = Addr_ItemSelect.AIN23_Config1_config
        TreeView1.Nodes(0).Nodes(9).Nodes(0).Nodes(1).Tag = Addr_ItemSelect.AIN23_Config2_config
        TreeView1.Nodes(0).Nodes(9).Nodes(1).Tag = Addr_ItemSelect.DIN16_config
        TreeView1.Nodes(0).Nodes(9).Nodes(1).Nodes(0).Tag = Addr_ItemSelect.DIN16_Config1_config
        TreeView1.Nodes(0).Nodes(9).Nodes(1).Nodes(1).Tag = Addr_ItemSelect.DIN16_Config2_config
        TreeView1.Nodes(0).Nodes(9).Nodes(2).Tag = Addr_ItemSelect.DOUT16_config
        TreeView1.Nodes(0).Nodes(9).Nodes(2).Nodes(0).Tag = Addr_ItemSelect.DOUT16_Config1_config
        TreeView1.Nodes(0).Nodes(9).Nodes(2).Nodes(1).Tag = Addr_ItemSelect.DOUT16_Config2_config

        TreeView1.Nodes(0).Nodes(9).Nodes(3).Tag = Addr_ItemSelect.AIN8_config
        TreeView1.Nodes(0).Nodes(9).Nodes(3).Nodes(0).Tag = Addr_ItemSelect.AIN8_Config1_config
        TreeView1.Nodes(0).Nodes(9).Nodes(3).Nodes(1).Tag = Addr_ItemSelect.AIN8_Config2_config
        TreeView1.Nodes(0).Nodes(9).Nodes(4).Tag = Addr_ItemSelect.AIN16M01_config
        TreeView1.Nodes(0).Nodes(9).Nodes(4).Nodes(0).Tag = Addr_ItemSelect.AIN16M01_Config1_config
        TreeView1.Nodes(0).Nodes(9).Nodes(4).Nodes(1).Tag = Addr_ItemSelect.AIN16M01_Config2_config
        TreeView1.Nodes(0).Nodes(9).Nodes(4).Nodes(2).Tag = Addr_ItemSelect.AIN16M01_Config3_config
        TreeView1.Nodes(0).Nodes(9).Nodes(4).Nodes(3).Tag = Addr_ItemSelect.AIN16M01_Config4_config
        TreeView1.Nodes(0).Nodes(9).Nodes(4).Nodes(4).Tag = Addr_ItemSelect.AIN16M01_Config5_config
        TreeView1.Nodes(0).Nodes(9).Nodes(4).Nodes(5).Tag = Addr_ItemSelect.AIN16M01_Config6_config
        TreeView1.Nodes(0).Nodes(9).Nodes(4).Nodes(6).Tag = Addr_ItemSelect.AIN16M01_Config7_config
        TreeView1.Nodes(0).Nodes(9).Nodes(4).Nodes(7).Tag = Addr_ItemSelect.AIN16M01_Config8_config
        TreeView1.Nodes(0).Nodes(9).Nodes(4).Nodes(8).Tag = Addr_ItemSelect.AIN16M01_Config9_config
        TreeView1.Nodes(0).Nodes(9).Nodes(4).Nodes(9).Tag = Addr_ItemSelect.AIN16M01_Config10_config
        TreeView1.Nodes(0).Nodes(9).Nodes(4).Nodes(10).Tag = Addr_ItemSelect.AIN16M01_Config11_config
        TreeView1.Nodes(0).Nodes(9).Nodes(4).Nodes(11).Tag = Addr_ItemSelect.AIN16M01_Config12_config
        TreeView1.Nodes(0).Nodes(9).Nodes(4).Nodes(12).Tag = Addr_ItemSelect.AIN16M01_Config13_config
        TreeView1.Nodes(0).Nodes(9).Nodes(4).Nodes(13).Tag = Addr_ItemSelect.AIN16M01_Config14_config
        ' The five children of extension group index 5 take RPU_Config1 to RPU_Config5 in the
        ' order they were added.
        TreeView1.Nodes(0).Nodes(9).Nodes(5).Tag = Addr_ItemSelect.RPU_config
        TreeView1.Nodes(0).Nodes(9).Nodes(5).Nodes(0).Tag = Addr_ItemSelect.RPU_Config1_config
        TreeView1.Nodes(0).Nodes(9).Nodes(5).Nodes(1).Tag = Addr_ItemSelect.RPU_Config2_config
        TreeView1.Nodes(0).Nodes(9).Nodes(5).Nodes(2).Tag = Addr_ItemSelect.RPU_Config3_config
        TreeView1.Nodes(0).Nodes(9).Nodes(5).Nodes(3).Tag = Addr_ItemSelect.RPU_Config4_config
        TreeView1.Nodes(0).Nodes(9).Nodes(5).Nodes(4).Tag = Addr_ItemSelect.RPU_Config5_config
        TreeView1.Nodes(0).Nodes(9).Nodes(6).Tag = Addr_ItemSelect.MIO14_config

        TreeView1.Nodes(0).Nodes(10).Nodes(0).Tag = Addr_ItemSelect.SPN01_10_config
        TreeView1.Nodes(0).Nodes(10).Nodes(1).Tag = Addr_ItemSelect.SPN11_20_config
        TreeView1.Nodes(0).Nodes(10).Nodes(2).Tag = Addr_ItemSelect.SPN21_30_config
        TreeView1.Nodes(0).Nodes(10).Nodes(3).Tag = Addr_ItemSelect.SPN31_40_config
        TreeView1.Nodes(0).Nodes(12).Nodes(0).Tag = Addr_ItemSelect.CustomInterface_config
        TreeView1.Nodes(0).Nodes(12).Nodes(0).Nodes(0).Tag = Addr_ItemSelect.Interface1_config
        TreeView1.Nodes(0).Nodes(12).Nodes(0).Nodes(1).Tag = Addr_ItemSelect.Interface2_config
        TreeView1.Nodes(0).Nodes(12).Nodes(0).Nodes(2).Tag = Addr_ItemSelect.Interface3_config
        TreeView1.Nodes(0).Nodes(12).Nodes(0).Nodes(3).Tag = Addr_ItemSelect.Interface4_config
        TreeView1.Nodes(0).Nodes(12).Nodes(0).Nodes(4).Tag = Addr_ItemSelect.Interface5_config
        TreeView1.Nodes(0).Nodes(12).Nodes(1).Tag = Addr_ItemSelect.PreInterface_config
        TreeView1.Nodes(0).Nodes(12).Nodes(2).Tag = Addr_ItemSelect.CustomStatusInterface_config
        ' The module 1 enable node shares its parent's AIN23_Config1_config tag. Its sensors take
        ' AIN23_Config3_config + 0 to 22, so sensor 23 at index 23 gets Config3 + 22, which the
        ' loop assumes is Config25.
        TreeView1.Nodes(0).Nodes(9).Nodes(0).Nodes(0).Nodes(0).Tag = Addr_ItemSelect.AIN23_Config1_config
        For i = 0 To 22
            TreeView1.Nodes(0).Nodes(9).Nodes(0).Nodes(0).Nodes(1 + i).Tag = Addr_ItemSelect.AIN23_Config3_config + i
        Next
        TreeView1.Nodes(0).Nodes(9).Nodes(0).Nodes(1).Nodes(0).Tag = Addr_ItemSelect.AIN23_Config2_config
        ' Module 2 starts at AIN23_Config26_config, directly after module 1's last value, so its
        ' sensors span Config26 to Config26 + 22.
        For i = 0 To 22
            TreeView1.Nodes(0).Nodes(9).Nodes(0).Nodes(1).Nodes(1 + i).Tag = Addr_ItemSelect.AIN23_Config26_config + i
        Next
        ' Same scheme for AIN8 module 1: sensors 1 to 8 take AIN8_Config3_config to
        ' AIN8_Config3_config + 7.
        TreeView1.Nodes(0).Nodes(9).Nodes(3).Nodes(0).Nodes(0).Tag = Addr_ItemSelect.AIN8_Config1_config
        For i = 0 To 7
            TreeView1.Nodes(0).Nodes(9).Nodes(3).Nodes(0).Nodes(1 + i).Tag = Addr_ItemSelect.AIN8_Config3_config + i
        Next
        TreeView1.Nodes(0).Nodes(9).Nodes(3).Nodes(1).Nodes(0).Tag = Addr_ItemSelect.AIN8_Config2_config
        ' Module 2 starts at AIN8_Config11_config, one past module 1's last value Config3 + 7.
        For i = 0 To 7
            TreeView1.Nodes(0).Nodes(9).Nodes(3).Nodes(1).Nodes(1 + i).Tag = Addr_ItemSelect.AIN8_Config11_config + i
        Next

        TreeView1.Nodes(1).Tag = Addr_ItemSelect.SYDETIXA_Status   '记录节点类型
        TreeView1.Nodes(1).Nodes(0).Tag = Addr_ItemSelect.SYDETIXA_Status
        TreeView1.Nodes(1).Nodes(1).Tag = Addr_ItemSelect.AIN8_Status
        TreeView1.Nodes(1).Nodes(2).Tag = Addr_ItemSelect.AIN23_Status
        TreeView1.Nodes(1).Nodes(3).Tag = Addr_ItemSelect.DIN16_Status
        TreeView1.Nodes(1).Nodes(4).Tag = Addr_ItemSelect.DOUT16_Status
        TreeView1.Nodes(1).Nodes(5).Tag = Addr_ItemSelect.AIN16_M01_Status
        TreeView1.Nodes(1).Nodes(6).Tag = Addr_ItemSelect.DiffAver_status
        TreeView1.Nodes(1).Nodes(0).Nodes(0).Tag = Addr_ItemSelect.SYDETIXA_Status
        TreeView1.Nodes(1).Nodes(0).Nodes(1).Tag = Addr_ItemSelect.SYDETIXA_ECUData
        TreeView1.Nodes(1).Nodes(0).Nodes(2).Tag = Addr_ItemSelect.SYDETIXA_IO_ID
        TreeView1.Nodes(1).Nodes(0).Nodes(3).Tag = Addr_ItemSelect.SYDETIXA_AlermLog
        TreeView1.Nodes(1).Nodes(0).Nodes(4).Tag = Addr_ItemSelect.SYDETIXA_EventLog


        TreeView1.Nodes(2).Tag = Addr_ItemSelect.TimerAccum_Adjust   '记录节点类型
        TreeView1.Nodes(2).Nodes(0).Tag = Addr_ItemSelect.TimerAccum_Adjust
        ' Guarded by the same test that created the node; without it, Nodes(2).Nodes(1) would not
        ' exist and indexing it would throw.
        If PNodeIndex = 2 And ChildIndex = 1 Then
            TreeView1.Nodes(2).Nodes(1).Tag = Addr_ItemSelect.Sensor_Cali
        End If


        ' Removals run from the highest index down, so each removal leaves the lower indices still
        ' pointing at the intended nodes. Of the seven extension groups, those added at indices 2,
        ' 3 and 6 remain, and they become indices 0, 1 and 2 with their tags kept.
        TreeView1.Nodes(0).Nodes(9).Nodes(5).Remove()
        TreeView1.Nodes(0).Nodes(9).Nodes(4).Remove()
        TreeView1.Nodes(0).Nodes(9).Nodes(1).Remove()
        TreeView1.Nodes(0).Nodes(9).Nodes(0).Remove()
        ' Same high-to-low order for the monitoring views: those added at 0, 1 and 4 remain, now
        ' at 0, 1 and 2.
        TreeView1.Nodes(1).Nodes(6).Remove()
        TreeView1.Nodes(1).Nodes(5).Remove()
        TreeView1.Nodes(1).Nodes(3).Remove()
        TreeView1.Nodes(1).Nodes(2).Remove()
        TreeView1.EndUpdate()
        ' Reached only after every indexed step above succeeds; an out-of-range index throws first
        ' and leaves SelectType unchanged.
        SelectType = 9100

    End Sub


End Class
