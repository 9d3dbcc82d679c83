Imports System.IO.Ports

Imports Newtonsoft.Json


Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' In this method PNodeIndex and ChildIndex are only read, to decide whether the data
    ''' calibration node is added and tagged.
    ''' </summary>
    Dim PNodeIndex As Integer '父节点索引
    ''' <summary>
    ''' Read together with PNodeIndex; only the pair 2 and 1 adds the data calibration node.
    ''' </summary>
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
            ' Suspends repainting until the EndUpdate near the end of the method, so the hundreds
            ' of adds and the removals redraw once.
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
            ' Six engine pages at indices 0 to 5; unlike the S tree there is no safety page, so
            ' the louver page sits at index 5, not 6.
            With TreeView1.Nodes(0).Nodes(2).Nodes
                .Add("发动机选项")
                .Add("ECU参数显示设置")
                .Add("电源设置")
                .Add("转速设置")
                .Add("调速设置")
                .Add("百叶窗/排气挡板设置")
            End With
            ' Ten user sensors at indices 0 to 9, tagged Sensor1_config to Sensor10_config by
            ' position.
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
            ' Seven groups at indices 0 to 6. Index 5, the group with sensors, ports and speed, is
            ' tagged RPU_config with RPU_Config1 to 5 on its children, and index 6 gets
            ' MIO14_config; the removals later keep 2, 3 and 6.
            With TreeView1.Nodes(0).Nodes(9).Nodes
                .Add("AIN23(传感器扩展模块)")
                .Add("DIN16(扩展输入模块)")
                .Add("DOUT16(扩展输出模块)")
                .Add("AIN8(传感器扩展模块)")
                .Add("AIN16M01(传感器扩展模块)")
                .Add("MIO14(安保扩展模块)")
                .Add("RPU560字符串")
            End With
            ' Two module nodes, each filled by the loop below.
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
            ' DIN16 and DOUT16 modules have no children; the module nodes are the pages.
            With TreeView1.Nodes(0).Nodes(9).Nodes(1).Nodes
                .Add("模块1")
                .Add("模块2")
            End With
            With TreeView1.Nodes(0).Nodes(9).Nodes(2).Nodes
                .Add("模块1")
                .Add("模块2")
            End With
            ' AIN8 module nodes, filled by the loop below like AIN23's.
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
            ' Five pages, tagged RPU_Config1_config to RPU_Config5_config in this order.
            With TreeView1.Nodes(0).Nodes(9).Nodes(5).Nodes
                .Add("可编程传感器1")
                .Add("可编程传感器2")
                .Add("输入口1-6")
                .Add("输出口1-5")
                .Add("转速设置")
            End With
            ' Four SPN pages, tagged SPN01_10_config to SPN31_40_config by position.
            With TreeView1.Nodes(0).Nodes(10).Nodes
                .Add("SPN01-10")
                .Add("SPN11-20")
                .Add("SPN21-30")
                .Add("SPN31-40")
            End With
            ' Index 0 holds the five interface pages; indices 1 and 2 are single pages.
            With TreeView1.Nodes(0).Nodes(12).Nodes
                .Add("界面自定义")
                .Add("备车界面自定义")
                .Add("状态界面自定义")
            End With
            ' Five interface pages, tagged Interface1_config to Interface5_config by position.
            With TreeView1.Nodes(0).Nodes(12).Nodes(0).Nodes
                .Add("界面1")
                .Add("界面2")
                .Add("界面3")
                .Add("界面4")
                .Add("界面5")
            End With
            '=================================================================================
            TreeView1.Nodes.Add("模块监控")
            ' Seven monitoring views; the removals keep indices 0, 1 and 4.
            With TreeView1.Nodes(1).Nodes
                .Add("SYDETIXA数据监控")
                .Add("AIN8数据监控")
                .Add("AIN23数据监控")
                .Add("DIN16数据监控")
                .Add("DOUT16数据监控")
                .Add("AIN16-M01数据监控")
                .Add("差值/平均值传感器数据监控")
            End With
            ' Only the first view has sub-pages; their order here decides their tags.
            With TreeView1.Nodes(1).Nodes(0).Nodes
                .Add("状态监控")
                .Add("ECU数据显示")
                .Add("I/O口监控")
                .Add("历史记录")
                .Add("事件记录")
            End With
            TreeView1.Nodes.Add("模块校准")
            ' The date/time page is index 0 in both languages, so the tag step for
            ' Nodes(2).Nodes(0) finds it.
            TreeView1.Nodes(2).Nodes.Add("日期/时间及累计数据")
            ' This node exists only under this condition. The tag step for Nodes(2).Nodes(1) tests
            ' the same condition, so both checks must change together or tagging fails on a
            ' missing node.
            If PNodeIndex = 2 And ChildIndex = 1 Then
                TreeView1.Nodes(2).Nodes.Add("数据校准")
            End If
            '===============================================================================
        ElseIf InitValue(1) = 1 Then
            ' Clears for the same reason as the Chinese branch.
            TreeView1.Nodes.Clear()
            '=====================================================================
            TreeView1.Nodes.Add("Edit Config")
            ' Must mirror the Chinese list item for item; only the text may differ.
            With TreeView1.Nodes(0).Nodes
                ' Keeps the 14 entries in the Chinese order, since the shared tag steps index
                ' them.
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
            ' Six engine pages in the Chinese order.
            With TreeView1.Nodes(0).Nodes(2).Nodes
                .Add("Engine Options")
                .Add("ECU Parameter Display")
                .Add("Power Settings")
                .Add("Speed Settings")
                .Add("Adjust Setting")
                .Add("Window/Exhaust Affle")

            End With
            ' Ten user sensors at indices 0 to 9.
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
            ' Twenty ECU sensors, matching the tag loop.
            With TreeView1.Nodes(0).Nodes(7).Nodes
                For i = 1 To 20
                    .Add("ECU Sensor" & i)
                Next
            End With
            ' Differences at 0 to 3 and averages at 4 to 6, as in the Chinese branch.
            With TreeView1.Nodes(0).Nodes(8).Nodes
                For i = 1 To 4
                    .Add("Difference " & i)
                Next
                For i = 1 To 3
                    .Add("Average " & i)
                Next
            End With
            ' The seven extension groups in the Chinese order; the texts differ, but index 5 is
            ' still the RPU-tagged group and index 6 the MIO14_config one.
            With TreeView1.Nodes(0).Nodes(9).Nodes
                .Add("AIN23 Module")
                .Add("DIN16 Module")
                .Add("DOUT16 Module")
                .Add("AIN8 Module")
                .Add("AIN16M01 Module")
                .Add("MIO14")
                .Add("RPU560")
            End With
            ' Two AIN23 modules, as in the Chinese branch.
            With TreeView1.Nodes(0).Nodes(9).Nodes(0).Nodes
                .Add("Module 1")
                .Add("Module 2")
            End With
            ' 24 children per AIN23 module: the enable node, then 23 sensors.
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
            ' Nine children per AIN8 module: the enable node, then 8 sensors.
            For i = 0 To 1
                With TreeView1.Nodes(0).Nodes(9).Nodes(3).Nodes(i).Nodes
                    .Add("AIN8-" & (i + 1) & " Module Enable")
                    For j = 1 To 8
                        .Add("Sensor " & j)
                    Next
                End With
            Next

            ' Fourteen children: the enable node, 12 sensors, then the current output.
            With TreeView1.Nodes(0).Nodes(9).Nodes(4).Nodes
                .Add("AIN16M01 Module Enable")
                For j = 1 To 12
                    .Add("Sensor " & j)
                Next
                .Add("Current Output")
            End With

            ' Five pages in the same order as the Chinese RPU list.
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
            ' Five interface pages, as in the Chinese branch.
            With TreeView1.Nodes(0).Nodes(12).Nodes(0).Nodes
                .Add("Interface 1")
                .Add("Interface 2")
                .Add("Interface 3")
                .Add("Interface 4")
                .Add("Interface 5")
            End With
            '=================================================================================
            TreeView1.Nodes.Add("Module Monitoring")
            ' The same seven views, at the same indices.
            With TreeView1.Nodes(1).Nodes
                .Add("Data Display(SYDETIXA)")
                .Add("Data Display(AIN8)")
                .Add("Data Display(AIN23)")
                .Add("Data Display(DIN16)")
                .Add("Data Display(DOUT16)")
                .Add("Data Display(AIN16-M01)")
                .Add("Data Display(Diff/Aver)")
            End With
            ' The same five sub-pages.
            With TreeView1.Nodes(1).Nodes(0).Nodes
                .Add("State Display")
                .Add("ECU Display")
                .Add("I/O Display")
                .Add("Alarm Log")
                .Add("Event Log")
            End With
            ' Same calibration layout as the Chinese branch.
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
        ' The module settings page and the root share SYDETIXA_Config (&H102000).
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
        ' Engine page tags step by &H100 from Engine_Config (&H101000) to LouverExAirBaffle_config
        ' (&H101600); Safety_config (&H101500) is skipped, since this tree has no safety page.
        TreeView1.Nodes(0).Nodes(2).Nodes(1).Tag = Addr_ItemSelect.ECUDis_config
        TreeView1.Nodes(0).Nodes(2).Nodes(2).Tag = Addr_ItemSelect.Power_config
        TreeView1.Nodes(0).Nodes(2).Nodes(3).Tag = Addr_ItemSelect.Speed_config
        TreeView1.Nodes(0).Nodes(2).Nodes(4).Tag = Addr_ItemSelect.Regulate_config
        TreeView1.Nodes(0).Nodes(2).Nodes(5).Tag = Addr_ItemSelect.LouverExAirBaffle_config
        ' Sensor tags step by &H100: Sensor1_config is &H105000 and Sensor10_config &H105900.
        ' Sensor_Config shares Sensor1_config's value, so the group and its first child open one
        ' page.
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
        ' Difference and average tags are consecutive, &H10E000 to &H10E006, and DiffSensor_config
        ' equals the first.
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
            ' An enum plus an Integer gives an Integer, so these Tags hold Integer values while
            ' the named assignments hold Addr_ItemSelect values with the same numbers. With
            ' ECUSenMin_config at &H108000 they run from &H108000 to &H108013.
            TreeView1.Nodes(0).Nodes(7).Nodes(i).Tag = Addr_ItemSelect.ECUSenMin_config + i
        Next

        ' The AIN23 group, module 1 and its enable node all carry &H100010; module 2 carries
        ' &H100011.
        TreeView1.Nodes(0).Nodes(9).Nodes(0).Tag = Addr_ItemSelect.AIN23_config
        TreeView1.Nodes(0).Nodes(9).Nodes(0).Nodes(0).Tag = Addr_ItemSelect.AIN23_Config1_config
        TreeView1.Nodes(0).Nodes(9).Nodes(0).Nodes(1).Tag = Addr_ItemSelect.AIN23_Config2_config
        ' The DIN16 group and module 1 share &H10A000 and module 2 is &H10A100; DOUT16 follows the
        ' same pattern from &H10B000.
        TreeView1.Nodes(0).Nodes(9).Nodes(1).Tag = Addr_ItemSelect.DIN16_config
        TreeView1.Nodes(0).Nodes(9).Nodes(1).Nodes(0).Tag = Addr_ItemSelect.DIN16_Config1_config
        TreeView1.Nodes(0).Nodes(9).Nodes(1).Nodes(1).Tag = Addr_ItemSelect.DIN16_Config2_config
        TreeView1.Nodes(0).Nodes(9).Nodes(2).Tag = Addr_ItemSelect.DOUT16_config
        TreeView1.Nodes(0).Nodes(9).Nodes(2).Nodes(0).Tag = Addr_ItemSelect.DOUT16_Config1_config
        TreeView1.Nodes(0).Nodes(9).Nodes(2).Nodes(1).Tag = Addr_ItemSelect.DOUT16_Config2_config

        ' The AIN8 group and module 1 share &H100012; module 2 is &H100013.
        TreeView1.Nodes(0).Nodes(9).Nodes(3).Tag = Addr_ItemSelect.AIN8_config
        TreeView1.Nodes(0).Nodes(9).Nodes(3).Nodes(0).Tag = Addr_ItemSelect.AIN8_Config1_config
        TreeView1.Nodes(0).Nodes(9).Nodes(3).Nodes(1).Tag = Addr_ItemSelect.AIN8_Config2_config
        ' The AIN16M01 group and its enable node share &H100014; the 12 sensors take &H10D000 to
        ' &H10D00B and the current output &H10D00C.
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

        ' SPN tags run from &H10FF00 to &H10FF03.
        TreeView1.Nodes(0).Nodes(10).Nodes(0).Tag = Addr_ItemSelect.SPN01_10_config
        TreeView1.Nodes(0).Nodes(10).Nodes(1).Tag = Addr_ItemSelect.SPN11_20_config
        TreeView1.Nodes(0).Nodes(10).Nodes(2).Tag = Addr_ItemSelect.SPN21_30_config
        TreeView1.Nodes(0).Nodes(10).Nodes(3).Tag = Addr_ItemSelect.SPN31_40_config
        ' CustomInterface_config and Interface1_config both equal Interface_config (&H10FF20), so
        ' the interface group, its first subgroup and interface 1 open one page; interface 5 is
        ' &H10FF24.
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
            ' Module 1's sensors run from &H109000 to &H109016.
            TreeView1.Nodes(0).Nodes(9).Nodes(0).Nodes(0).Nodes(1 + i).Tag = Addr_ItemSelect.AIN23_Config3_config + i
        Next
        TreeView1.Nodes(0).Nodes(9).Nodes(0).Nodes(1).Nodes(0).Tag = Addr_ItemSelect.AIN23_Config2_config
        ' Module 2 starts at AIN23_Config26_config, directly after module 1's last value, so its
        ' sensors span Config26 to Config26 + 22.
        For i = 0 To 22
            ' Module 2's sensors run from &H109100 to &H109116; TreeLanguage_9100S produces the
            ' same values as AIN23_Config3_config + &H100 + j - 1.
            TreeView1.Nodes(0).Nodes(9).Nodes(0).Nodes(1).Nodes(1 + i).Tag = Addr_ItemSelect.AIN23_Config26_config + i
        Next
        ' Same scheme for AIN8 module 1: sensors 1 to 8 take AIN8_Config3_config to
        ' AIN8_Config3_config + 7.
        TreeView1.Nodes(0).Nodes(9).Nodes(3).Nodes(0).Nodes(0).Tag = Addr_ItemSelect.AIN8_Config1_config
        For i = 0 To 7
            ' AIN8 module 1's sensors run from &H10C000 to &H10C007.
            TreeView1.Nodes(0).Nodes(9).Nodes(3).Nodes(0).Nodes(1 + i).Tag = Addr_ItemSelect.AIN8_Config3_config + i
        Next
        TreeView1.Nodes(0).Nodes(9).Nodes(3).Nodes(1).Nodes(0).Tag = Addr_ItemSelect.AIN8_Config2_config
        ' Module 2 starts at AIN8_Config11_config, one past module 1's last value Config3 + 7.
        For i = 0 To 7
            ' Module 2's sensors run from &H10C100 to &H10C107, the same values TreeLanguage_9100S
            ' computes.
            TreeView1.Nodes(0).Nodes(9).Nodes(3).Nodes(1).Nodes(1 + i).Tag = Addr_ItemSelect.AIN8_Config11_config + i
        Next

        ' The monitoring root, view 0 and view 0's first sub-page all carry SYDETIXA_Status
        ' (&H110000).
        TreeView1.Nodes(1).Tag = Addr_ItemSelect.SYDETIXA_Status   '记录节点类型
        TreeView1.Nodes(1).Nodes(0).Tag = Addr_ItemSelect.SYDETIXA_Status
        TreeView1.Nodes(1).Nodes(1).Tag = Addr_ItemSelect.AIN8_Status
        TreeView1.Nodes(1).Nodes(2).Tag = Addr_ItemSelect.AIN23_Status
        TreeView1.Nodes(1).Nodes(3).Tag = Addr_ItemSelect.DIN16_Status
        TreeView1.Nodes(1).Nodes(4).Tag = Addr_ItemSelect.DOUT16_Status
        TreeView1.Nodes(1).Nodes(5).Tag = Addr_ItemSelect.AIN16_M01_Status
        TreeView1.Nodes(1).Nodes(6).Tag = Addr_ItemSelect.DiffAver_status
        ' Tags follow the tree order, not the numeric order: index 1, the ECU data page, is
        ' &H110300 and index 2, the I/O page, is &H110100.
        TreeView1.Nodes(1).Nodes(0).Nodes(0).Tag = Addr_ItemSelect.SYDETIXA_Status
        TreeView1.Nodes(1).Nodes(0).Nodes(1).Tag = Addr_ItemSelect.SYDETIXA_ECUData
        TreeView1.Nodes(1).Nodes(0).Nodes(2).Tag = Addr_ItemSelect.SYDETIXA_IO_ID
        TreeView1.Nodes(1).Nodes(0).Nodes(3).Tag = Addr_ItemSelect.SYDETIXA_AlermLog
        TreeView1.Nodes(1).Nodes(0).Nodes(4).Tag = Addr_ItemSelect.SYDETIXA_EventLog


        ' The calibration root and its date/time page share TimerAccum_Adjust (&H120000).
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
        ' Ends the repaint suspension begun at the top, so the removals above appear in one
        ' redraw.
        TreeView1.EndUpdate()
        ' Reached only after every indexed step above succeeds; an out-of-range index throws first
        ' and leaves SelectType unchanged.
        SelectType = 9100

    End Sub


    ''' <summary>
    ''' Adds a node with its Chinese or English text, chosen by InitValue(1) as Info does, and its
    ''' Addr_ItemSelect page tag.
    ''' </summary>
    Private Function TreeNodeAdd(ByVal Nodes As TreeNodeCollection, ByVal CN As String, ByVal EN As String, ByVal Tag As Integer) As TreeNode
        ' IIf evaluates both texts before choosing. Any InitValue(1) other than 0 gives the
        ' English text, whereas TreeLanguage_9100A builds a tree only for 0 or 1. Returning the
        ' node lets callers add children to it, and since the Tag parameter is an Integer every
        ' tag it stores is an Integer.
        TreeNodeAdd = Nodes.Add(IIf(InitValue(1) = 0, CN, EN))
        TreeNodeAdd.Tag = Tag
    End Function

    ''' <summary>
    ''' Builds the SYDETIXS tree with the same three roots as TreeLanguage_9100A. It keeps the
    ''' extension modules and monitoring views the A tree removes, and holds the safety page.
    ''' Group nodes carry the tag of their first child.
    ''' </summary>
    Public Sub TreeLanguage_9100S()
        ' Root, Grp, Node and M hold the current parent at each depth; each TreeNodeAdd sets text
        ' and tag together, so this tree needs no tagging by index and no pruning afterwards.
        Dim Root, Grp, Node, M As TreeNode
        TreeView1.BeginUpdate()
        ' Clearing inside BeginUpdate makes the old tree vanish and the new one appear in one
        ' redraw.
        TreeView1.Nodes.Clear()
        '==================================================================
        Root = TreeNodeAdd(TreeView1.Nodes, "模块配置", "Edit Config", Addr_ItemSelect.SYDETIXA_Config)
        TreeNodeAdd(Root.Nodes, "模块设置", "Module", Addr_ItemSelect.SYDETIXA_Config)
        TreeNodeAdd(Root.Nodes, "定时器设置", "Timers", Addr_ItemSelect.Timer_Config)
        Grp = TreeNodeAdd(Root.Nodes, "发动机设置", "Engine", Addr_ItemSelect.Engine_Config)
        TreeNodeAdd(Grp.Nodes, "发动机选项", "Engine Options", Addr_ItemSelect.Engine_Config)
        TreeNodeAdd(Grp.Nodes, "ECU参数显示设置", "ECU Parameter Display", Addr_ItemSelect.ECUDis_config)
        TreeNodeAdd(Grp.Nodes, "电源设置", "Power Settings", Addr_ItemSelect.Power_config)
        TreeNodeAdd(Grp.Nodes, "转速设置", "Speed Settings", Addr_ItemSelect.Speed_config)
        TreeNodeAdd(Grp.Nodes, "调速设置", "Adjust Setting", Addr_ItemSelect.Regulate_config)
        ' The safety page sits at index 5 of the engine group, so the louver page is at index 6
        ' here, one later than in the A tree.
        TreeNodeAdd(Grp.Nodes, "安保设置", "Safety Settings", Addr_ItemSelect.Safety_config)
        TreeNodeAdd(Grp.Nodes, "百叶窗/排气挡板设置", "Window/Exhaust Baffle", Addr_ItemSelect.LouverExAirBaffle_config)
        TreeNodeAdd(Root.Nodes, "预润滑设置", "Prelubrication", Addr_ItemSelect.Prelube_Config)
        ' Sensor pages step by &H100, ECU and difference/average sensors by 1.
        Grp = TreeNodeAdd(Root.Nodes, "模拟传感器设置", "Sensor", Addr_ItemSelect.Sensor_Config)
        For i = 1 To 10
            ' i = 3 gives &H105000 + 2 * &H100 = &H105200, the value of Sensor3_config.
            TreeNodeAdd(Grp.Nodes, "自定义传感器" & i, "User Sensor" & i, Addr_ItemSelect.Sensor1_config + (i - 1) * &H100)
        Next
        TreeNodeAdd(Root.Nodes, "开关量输入口设置", "Digital Inputs", Addr_ItemSelect.DigitalInput_config)
        TreeNodeAdd(Root.Nodes, "开关量输出口设置", "Digital Outputs", Addr_ItemSelect.DigitalOutput_config)
        Grp = TreeNodeAdd(Root.Nodes, "ECU传感器设置", "ECU Sensor", Addr_ItemSelect.ECUSensor_Config)
        For i = 1 To 20
            ' i = 20 gives &H108000 + 19 = &H108013, the same tag the A tree gives its last ECU
            ' sensor.
            TreeNodeAdd(Grp.Nodes, "ECU传感器设置" & i, "ECU Sensor" & i, Addr_ItemSelect.ECUSenMin_config + i - 1)
        Next
        Grp = TreeNodeAdd(Root.Nodes, "差值/平均值传感器", "Difference/Average", Addr_ItemSelect.DiffSensor_config)
        For i = 1 To 4
            TreeNodeAdd(Grp.Nodes, "差值传感器" & i, "Difference " & i, Addr_ItemSelect.DiffSensor1_config + i - 1)
        Next
        For i = 1 To 3
            ' Averages continue after the four differences: i = 1 gives &H10E004, the value of
            ' AverageSensor1_config.
            TreeNodeAdd(Grp.Nodes, "平均值传感器" & i, "Average " & i, Addr_ItemSelect.AverageSensor1_config + i - 1)
        Next
        ' Extension modules: each AIN23 and AIN8 module holds its enable page, then its sensors;
        ' module 2's sensors start &H100 above module 1's.
        Grp = TreeNodeAdd(Root.Nodes, "扩展模块", "Extension Module", Addr_ItemSelect.AIN23_config)
        ' The extension group above carries AIN23_config (&H100010), the value of this first
        ' child, where the A tree uses ExtModField, because here AIN23 stays first.
        Node = TreeNodeAdd(Grp.Nodes, "AIN23(传感器扩展模块)", "AIN23 Module", Addr_ItemSelect.AIN23_config)
        For i = 0 To 1
            ' The module node and its enable node both get AIN23_Config1_config + i, so module 2
            ' gets &H100011, the value of AIN23_Config2_config.
            M = TreeNodeAdd(Node.Nodes, "模块" & (i + 1), "Module " & (i + 1), Addr_ItemSelect.AIN23_Config1_config + i)
            TreeNodeAdd(M.Nodes, "AIN23-" & (i + 1) & "模块使能", "AIN23-" & (i + 1) & " Module Enable", Addr_ItemSelect.AIN23_Config1_config + i)
            For j = 1 To 23
                ' i = 1, j = 23 gives &H109000 + &H100 + 22 = &H109116, matching the A tree's last
                ' module 2 sensor.
                TreeNodeAdd(M.Nodes, "可编程传感器" & j, "Sensor " & j, Addr_ItemSelect.AIN23_Config3_config + i * &H100 + j - 1)
            Next
        Next
        Node = TreeNodeAdd(Grp.Nodes, "DIN16(扩展输入模块)", "DIN16 Module", Addr_ItemSelect.DIN16_config)
        TreeNodeAdd(Node.Nodes, "模块1", "Module 1", Addr_ItemSelect.DIN16_Config1_config)
        TreeNodeAdd(Node.Nodes, "模块2", "Module 2", Addr_ItemSelect.DIN16_Config2_config)
        Node = TreeNodeAdd(Grp.Nodes, "DOUT16(扩展输出模块)", "DOUT16 Module", Addr_ItemSelect.DOUT16_config)
        TreeNodeAdd(Node.Nodes, "模块1", "Module 1", Addr_ItemSelect.DOUT16_Config1_config)
        TreeNodeAdd(Node.Nodes, "模块2", "Module 2", Addr_ItemSelect.DOUT16_Config2_config)
        Node = TreeNodeAdd(Grp.Nodes, "AIN8(传感器扩展模块)", "AIN8 Module", Addr_ItemSelect.AIN8_config)
        For i = 0 To 1
            ' AIN8 module 2 gets &H100013, the value of AIN8_Config2_config; its sensors at j = 8
            ' reach &H10C000 + &H100 + 7 = &H10C107.
            M = TreeNodeAdd(Node.Nodes, "模块" & (i + 1), "Module " & (i + 1), Addr_ItemSelect.AIN8_Config1_config + i)
            TreeNodeAdd(M.Nodes, "AIN8-" & (i + 1) & "模块使能", "AIN8-" & (i + 1) & " Module Enable", Addr_ItemSelect.AIN8_Config1_config + i)
            For j = 1 To 8
                TreeNodeAdd(M.Nodes, "可编程传感器" & j, "Sensor " & j, Addr_ItemSelect.AIN8_Config3_config + i * &H100 + j - 1)
            Next
        Next
        Node = TreeNodeAdd(Grp.Nodes, "AIN16M01(传感器扩展模块)", "AIN16M01 Module", Addr_ItemSelect.AIN16M01_config)
        TreeNodeAdd(Node.Nodes, "AIN16M01模块使能", "AIN16M01 Module Enable", Addr_ItemSelect.AIN16M01_Config1_config)
        For j = 1 To 12
            ' Sensors j = 1 to 12 take &H10D000 to &H10D00B, so the current output's
            ' AIN16M01_Config14_config (&H10D00C) follows directly.
            TreeNodeAdd(Node.Nodes, "可编程传感器" & j, "Sensor " & j, Addr_ItemSelect.AIN16M01_Config2_config + j - 1)
        Next
        TreeNodeAdd(Node.Nodes, "电流输出", "Current Output", Addr_ItemSelect.AIN16M01_Config14_config)
        ' This group carries RPU_config and its children RPU_Config1 to 5, while the next node
        ' carries MIO14_config: the same value pairing as indices 5 and 6 of the A tree.
        Node = TreeNodeAdd(Grp.Nodes, "MIO14(安保扩展模块)", "MIO14", Addr_ItemSelect.RPU_config)
        TreeNodeAdd(Node.Nodes, "可编程传感器1", "Sensor 1", Addr_ItemSelect.RPU_Config1_config)
        TreeNodeAdd(Node.Nodes, "可编程传感器2", "Sensor 2", Addr_ItemSelect.RPU_Config2_config)
        TreeNodeAdd(Node.Nodes, "输入口1-6", "Input 1-6", Addr_ItemSelect.RPU_Config3_config)
        TreeNodeAdd(Node.Nodes, "输出口1-5", "Output 1-5", Addr_ItemSelect.RPU_Config4_config)
        TreeNodeAdd(Node.Nodes, "转速设置", "Speed Setting", Addr_ItemSelect.RPU_Config5_config)
        TreeNodeAdd(Grp.Nodes, "RPU560字符串", "RPU560", Addr_ItemSelect.MIO14_config)
        Grp = TreeNodeAdd(Root.Nodes, "自定义SPN码", "SPN", Addr_ItemSelect.SPNCode_config)
        For i = 0 To 3
            ' Format pads the first number to two digits: i = 0 gives SPN01-10 and i = 3 gives
            ' SPN31-40. Both languages use the same text; the tags run from &H10FF00 to &H10FF03.
            TreeNodeAdd(Grp.Nodes, "SPN" & Format(i * 10 + 1, "00") & "-" & (i * 10 + 10), "SPN" & Format(i * 10 + 1, "00") & "-" & (i * 10 + 10), Addr_ItemSelect.SPN01_10_config + i)
        Next
        TreeNodeAdd(Root.Nodes, "自定义协议", "Custom Protocol", Addr_ItemSelect.Custom_config)
        Grp = TreeNodeAdd(Root.Nodes, "界面设置", "Interface", Addr_ItemSelect.Interface_config)
        Node = TreeNodeAdd(Grp.Nodes, "界面自定义", "Custom Interface", Addr_ItemSelect.CustomInterface_config)
        For i = 1 To 5
            ' Tags run from &H10FF20 to &H10FF24; the subgroup shares interface 1's value.
            TreeNodeAdd(Node.Nodes, "界面" & i, "Interface " & i, Addr_ItemSelect.Interface1_config + i - 1)
        Next
        TreeNodeAdd(Grp.Nodes, "备车界面自定义", "Preparation Interface", Addr_ItemSelect.PreInterface_config)
        TreeNodeAdd(Grp.Nodes, "状态界面自定义", "Status Custom Interface", Addr_ItemSelect.CustomStatusInterface_config)
        TreeNodeAdd(Root.Nodes, "PLC", "PLC", Addr_ItemSelect.PLC_config)
        '=================================================================================
        Root = TreeNodeAdd(TreeView1.Nodes, "模块监控", "Module Monitoring", Addr_ItemSelect.SYDETIXA_Status)
        ' The view text names SYDETIXS, but the tags are the same SYDETIXA values as in the A
        ' tree, so the same pages open.
        Grp = TreeNodeAdd(Root.Nodes, "SYDETIXS数据监控", "Data Display(SYDETIXS)", Addr_ItemSelect.SYDETIXA_Status)
        TreeNodeAdd(Grp.Nodes, "状态监控", "State Display", Addr_ItemSelect.SYDETIXA_Status)
        TreeNodeAdd(Grp.Nodes, "ECU数据显示", "ECU Display", Addr_ItemSelect.SYDETIXA_ECUData)
        TreeNodeAdd(Grp.Nodes, "I/O口监控", "I/O Display", Addr_ItemSelect.SYDETIXA_IO_ID)
        TreeNodeAdd(Grp.Nodes, "历史记录", "Alarm Log", Addr_ItemSelect.SYDETIXA_AlermLog)
        TreeNodeAdd(Grp.Nodes, "事件记录", "Event Log", Addr_ItemSelect.SYDETIXA_EventLog)
        ' All six further views stay in this tree, where the A tree removes four of them.
        TreeNodeAdd(Root.Nodes, "AIN8数据监控", "Data Display(AIN8)", Addr_ItemSelect.AIN8_Status)
        TreeNodeAdd(Root.Nodes, "AIN23数据监控", "Data Display(AIN23)", Addr_ItemSelect.AIN23_Status)
        TreeNodeAdd(Root.Nodes, "DIN16数据监控", "Data Display(DIN16)", Addr_ItemSelect.DIN16_Status)
        TreeNodeAdd(Root.Nodes, "DOUT16数据监控", "Data Display(DOUT16)", Addr_ItemSelect.DOUT16_Status)
        TreeNodeAdd(Root.Nodes, "AIN16-M01数据监控", "Data Display(AIN16-M01)", Addr_ItemSelect.AIN16_M01_Status)
        TreeNodeAdd(Root.Nodes, "差值/平均值传感器数据监控", "Data Display(Diff/Aver)", Addr_ItemSelect.DiffAver_status)
        '=================================================================================
        Root = TreeNodeAdd(TreeView1.Nodes, "模块校准", "Module Adjust", Addr_ItemSelect.TimerAccum_Adjust)
        ' No data calibration node is added here, whatever PNodeIndex and ChildIndex hold.
        TreeNodeAdd(Root.Nodes, "日期/时间及累计数据", "Date/Time And Accumulation", Addr_ItemSelect.TimerAccum_Adjust)
        TreeView1.EndUpdate()
        ' 9120 equals the ControlType that the SYDETIXS New handler sets.
        SelectType = 9120
    End Sub

    ''' <summary>
    ''' Builds the MIO14 tree with the same three roots: its settings and two sensors, its
    ''' monitoring page and its calibration page.
    ''' </summary>
    Public Sub TreeLanguage_MIO14()
        ' Three roots like the other trees, but the tags come from the separate values &H150000 to
        ' &H210000, so none of them coincides with a SYDETIX page.
        Dim Root As TreeNode
        TreeView1.BeginUpdate()
        TreeView1.Nodes.Clear()
        Root = TreeNodeAdd(TreeView1.Nodes, "模块配置", "Edit Config", Addr_ItemSelect.MIO14_Module)
        TreeNodeAdd(Root.Nodes, "模块设置", "Module", Addr_ItemSelect.MIO14_Module)
        TreeNodeAdd(Root.Nodes, "可编程传感器1", "Sensor 1", Addr_ItemSelect.MIO14_Sensor1)
        TreeNodeAdd(Root.Nodes, "可编程传感器2", "Sensor 2", Addr_ItemSelect.MIO14_Sensor2)
        Root = TreeNodeAdd(TreeView1.Nodes, "模块监控", "Module Monitoring", Addr_ItemSelect.MIO14_Status)
        TreeNodeAdd(Root.Nodes, "MIO14数据监控", "Data Display(MIO14)", Addr_ItemSelect.MIO14_Status)
        Root = TreeNodeAdd(TreeView1.Nodes, "模块校准", "Module Adjust", Addr_ItemSelect.MIO14_Adjust)
        TreeNodeAdd(Root.Nodes, "数据校准", "Data Adjust", Addr_ItemSelect.MIO14_Adjust)
        TreeView1.EndUpdate()
        ' 570 equals the ControlType that the MIO14 New handler sets.
        SelectType = 570
    End Sub

    ''' <summary>
    ''' Page tags of the tree nodes: TreeViewEvents opens the page of each value. Group nodes
    ''' share the value of their first child.
    ''' </summary>
    Public Enum Addr_ItemSelect
        ''' <summary>
        ''' Many names alias one value (Sensor_Config and Sensor1_config are both &amp;H105000), so
        ''' nodes tagged with aliases cannot be told apart and open the same page; in a Select Case
        ''' over these values only the first Case listing a shared number is reached.
        ''' </summary>
        Timer_Config = &H100000
        ''' <summary>
        ''' The group and enable pages of the four extension module kinds sit in the small block
        ''' &amp;H100010 to &amp;H100014, apart from their sensor ranges.
        ''' </summary>
        AIN23_Config1_config = &H100010
        AIN23_Config2_config = &H100011
        AIN8_Config1_config = &H100012
        AIN8_Config2_config = &H100013
        AIN16M01_Config1_config = &H100014
        AIN23_config = AIN23_Config1_config
        AIN8_config = AIN8_Config1_config
        AIN16M01_config = AIN16M01_Config1_config
        ''' <summary>
        ''' Engine pages step by &amp;H100 up to &amp;H101600.
        ''' </summary>
        Engine_Config = &H101000
        ECUDis_config = &H101100
        Power_config = &H101200
        Speed_config = &H101300
        Regulate_config = &H101400
        Safety_config = &H101500
        LouverExAirBaffle_config = &H101600
        SYDETIXA_Config = &H102000
        Prelube_Config = &H104000
        Sensor_Config = &H105000
        ''' <summary>
        ''' Ten sensor values step by &amp;H100; TreeLanguage_9100S computes them as Sensor1_config
        ''' + (i - 1) * &amp;H100, so the step has to stay &amp;H100.
        ''' </summary>
        Sensor1_config = &H105000
        Sensor2_config = &H105100
        Sensor3_config = &H105200
        Sensor4_config = &H105300
        Sensor5_config = &H105400
        Sensor6_config = &H105500
        Sensor7_config = &H105600
        Sensor8_config = &H105700
        Sensor9_config = &H105800
        Sensor10_config = &H105900
        DigitalInput_config = &H106000
        DigitalOutput_config = &H107000
        ECUSensor_Config = &H108000
        ''' <summary>
        ''' Only the base is named; both trees add 0 to 19 to it, reaching &amp;H108013, which has
        ''' no name of its own.
        ''' </summary>
        ECUSenMin_config = &H108000
        ''' <summary>
        ''' Module 2's base is module 1's plus &amp;H100, the offset TreeLanguage_9100S adds per
        ''' module; the same holds for AIN8 at &amp;H10C000 and &amp;H10C100.
        ''' </summary>
        AIN23_Config3_config = &H109000
        AIN23_Config26_config = &H109100
        DIN16_config = &H10A000
        DIN16_Config1_config = &H10A000
        DIN16_Config2_config = &H10A100
        DOUT16_config = &H10B000
        DOUT16_Config1_config = &H10B000
        DOUT16_Config2_config = &H10B100
        ' The A tree's extension group opens the first group it keeps, DOUT16.
        ExtModField = &H10B000
        AIN8_Config3_config = &H10C000
        AIN8_Config11_config = &H10C100
        ''' <summary>
        ''' Twelve consecutive sensor values, then the current output at &amp;H10D00C.
        ''' </summary>
        AIN16M01_Config2_config = &H10D000
        AIN16M01_Config3_config = &H10D001
        AIN16M01_Config4_config = &H10D002
        AIN16M01_Config5_config = &H10D003
        AIN16M01_Config6_config = &H10D004
        AIN16M01_Config7_config = &H10D005
        AIN16M01_Config8_config = &H10D006
        AIN16M01_Config9_config = &H10D007
        AIN16M01_Config10_config = &H10D008
        AIN16M01_Config11_config = &H10D009
        AIN16M01_Config12_config = &H10D00A
        AIN16M01_Config13_config = &H10D00B
        AIN16M01_Config14_config = &H10D00C
        ''' <summary>
        ''' Four differences, then three averages, all consecutive, as the loops and the positional
        ''' tags of both trees require.
        ''' </summary>
        DiffSensor_config = &H10E000
        DiffSensor1_config = &H10E000
        DiffSensor2_config = &H10E001
        DiffSensor3_config = &H10E002
        DiffSensor4_config = &H10E003
        AverageSensor1_config = &H10E004
        AverageSensor2_config = &H10E005
        AverageSensor3_config = &H10E006
        ''' <summary>
        ''' RPU_Config1 and 2 are consecutive; 3 to 5 step by &amp;H100.
        ''' </summary>
        RPU_config = &H10F000
        RPU_Config1_config = &H10F000
        RPU_Config2_config = &H10F001
        RPU_Config3_config = &H10F100
        RPU_Config4_config = &H10F200
        RPU_Config5_config = &H10F300
        MIO14_config = &H10F400
        ''' <summary>
        ''' SPN pages are consecutive from &amp;H10FF00, which TreeLanguage_9100S relies on with
        ''' SPN01_10_config + i.
        ''' </summary>
        SPNCode_config = &H10FF00
        SPN01_10_config = &H10FF00
        SPN11_20_config = &H10FF01
        SPN21_30_config = &H10FF02
        SPN31_40_config = &H10FF03
        Custom_config = &H10FF10
        ''' <summary>
        ''' Interface pages are consecutive from &amp;H10FF20 to &amp;H10FF24, followed by the two
        ''' interface pages at &amp;H10FF2A and &amp;H10FF2B.
        ''' </summary>
        Interface_config = &H10FF20
        CustomInterface_config = &H10FF20
        Interface1_config = &H10FF20
        Interface2_config = &H10FF21
        Interface3_config = &H10FF22
        Interface4_config = &H10FF23
        Interface5_config = &H10FF24
        PreInterface_config = &H10FF2A
        CustomStatusInterface_config = &H10FF2B
        ''' <summary>
        ''' Highest configuration value; monitoring pages start at &amp;H110000 and calibration
        ''' pages at &amp;H120000.
        ''' </summary>
        PLC_config = &H10FFFF
        SYDETIXA_Status = &H110000
        SYDETIXA_IO_ID = &H110100
        SYDETIXA_AlermLog = &H110200
        SYDETIXA_EventLog = &H110201
        SYDETIXA_ECUData = &H110300
        AIN8_Status = &H111000
        AIN23_Status = &H112000
        DIN16_Status = &H113000
        DOUT16_Status = &H114000
        AIN16_M01_Status = &H115000
        DiffAver_status = &H116000
        TimerAccum_Adjust = &H120000
        Sensor_Cali = &H121000
        ''' <summary>
        ''' MIO14 pages use their own range from &amp;H150000.
        ''' </summary>
        MIO14_Module = &H150000
        MIO14_Sensor1 = &H151000
        MIO14_Sensor2 = &H152000
        MIO14_Status = &H200000
        MIO14_Adjust = &H210000
    End Enum

End Class
