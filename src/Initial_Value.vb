Partial Module Initial_Value
    ''' <summary>
    ''' Rebuilds GetActionName as a table of display labels with one slot per alarm or status
    ''' position. InitValue(1) picks the language: 0 fills Chinese text, 1 fills English text.
    ''' Labels that embed configured names copy those names as they are now. After
    ''' Config_string_define_CN, Config_string_define_US or ModConfig_SYDETIX change, this must run
    ''' again before the screen shows the new names.
    ''' </summary>
    Public Sub AlarmName()
        ' A single As clause in VB.NET covers every name in the list, so i, j and Index are all
        ' Integer. i counts the four passes of each loop, j holds the offset of an ECU sensor name
        ' from index 258, and Index holds the first slot of the 16-slot block being written. The
        ' largest Index value is 3312, in the fixed tail, and no slot written goes past 3327.
        ' Every value stays far inside Integer range, and the highest lies well inside the 3344
        ' slots the ReDim creates.
        Dim i, j, Index As Integer
        ' Both branches set Index again before their first write. This starting zero is therefore
        ' only what Index holds when InitValue(1) is neither 0 nor 1, and in that case nothing
        ' reads it. Every write below adds a literal offset to Index, so each block depends on its
        ' own assignment of Index and not on this one.
        Index = 0
        ' ReDim without Preserve discards the previous table, so no label carries over from an
        ' earlier call or from the other language. Afterwards slots 0 to 3343 exist, and every
        ' slot the branch below does not assign stays Nothing. That covers 2, 4, 12 and 16 to 21;
        ' i*800+144 to i*800+191 and i*800+384 to i*800+415 within each pass; the stretch from
        ' i*800+752 up to the start of the next pass; 3152 to 3231; and 3328 to 3343.
        ReDim GetActionName(3343)
        ' Only the values 0 and 1 are handled; there is no Else, so any other setting leaves the
        ' newly dimensioned table all Nothing.
        If InitValue(1) = 0 Then
            ' Slots are addressed by offset, so the order of these lines does not matter. Offsets
            ' 2, 4 and 12 are never assigned and stay Nothing.
            Index = 0
            ' Slot 0 opens the status area. These writes use Index = 0 with no pass term, so each
            ' label exists once in the table. Slot 800, which lines up with slot 0 in pass 1, is
            ' not given this text. Thirteen of the sixteen offsets from 0 to 15 are written here.
            GetActionName(Index) = "公共报警"
            GetActionName(Index + 1) = "公共停机报警"
            GetActionName(Index + 3) = "公共警告报警"
            GetActionName(Index + 5) = "齿轮箱正车"
            GetActionName(Index + 6) = "齿轮箱倒车"
            GetActionName(Index + 15) = "仪表模式"
            ' Offsets 8 to 11 hold the four mode labels, written in the order 8, 9, 11, 10. VB
            ' raises no error when a slot is assigned twice. A label moved onto an offset already
            ' used here would therefore replace the earlier text with no warning, and the last
            ' assignment in source order would win.
            GetActionName(Index + 8) = "系统在机旁模式"
            GetActionName(Index + 9) = "系统在遥控模式"
            GetActionName(Index + 11) = "系统在越控模式"
            GetActionName(Index + 10) = "系统在自动模式"
            GetActionName(Index + 7) = "齿轮箱空车"
            GetActionName(Index + 13) = "电源状态"
            GetActionName(Index + 14) = "发电机组正常运行状态"
            ' Only offsets 22 to 31 are written in this block; 16 to 21 stay Nothing.
            Index = 16
            ' Index + 6 is slot 22 and Index + 15 is slot 31. Slot 31 is the last slot before 32,
            ' where the shutdown block begins, so this block and the next never share a slot.
            ' Every string here is fixed reserved text, and none of it depends on configuration.
            GetActionName(Index + 6) = "保留7"
            GetActionName(Index + 7) = "保留8"
            GetActionName(Index + 8) = "保留9"
            GetActionName(Index + 9) = "保留10"
            GetActionName(Index + 10) = "保留11"
            GetActionName(Index + 11) = "保留12"
            GetActionName(Index + 12) = "保留13"
            GetActionName(Index + 13) = "保留14"
            GetActionName(Index + 14) = "保留15"
            GetActionName(Index + 15) = "保留16"
            Index = 32
            ' Pass 0 of the loop below assigns slots 32 to 47 again. For example, slot 34 receives
            ' a reserved text here. Then 0*800 + 32 + 2 = 34 is set to the speed-signal-lost label
            ' by the loop, and that second value is what callers of GetActionName read.
            GetActionName(Index + 0) = "紧急停机报警"
            GetActionName(Index + 1) = "超速报警停机"
            GetActionName(Index + 2) = "保留0"
            GetActionName(Index + 3) = "速度信号丢失报警"
            GetActionName(Index + 4) = "排气挡板故障"
            GetActionName(Index + 5) = "齿轮箱油压过低"
            GetActionName(Index + 6) = "百叶窗故障停机"
            GetActionName(Index + 7) = "保留4"
            GetActionName(Index + 8) = "保留5"
            GetActionName(Index + 9) = "保留6"
            ' Offsets 10 to 14 carry five shutdown labels that the loop block at 32 also carries,
            ' but at offsets 3 to 7. Slot 42, for example, gets the remote stop text here and then
            ' the loop's offset-10 text. Only the loop's layout is left in 32 to 47.
            GetActionName(Index + 10) = "远程紧急停机"
            GetActionName(Index + 11) = "ECU报警停机"
            GetActionName(Index + 12) = "ECU通讯失败报警停机"
            GetActionName(Index + 13) = "水温高停机输入"
            GetActionName(Index + 14) = "油压低停机输入"
            GetActionName(Index + 15) = "保留10"
            Index = 64
            ' Offsets 1 to 5 here name five numbered protection inputs. The loop block at 64 names
            ' six inputs at offsets 0 to 5 and puts configured names at 7 to 11. After pass 0,
            ' none of these sixteen strings is left in slots 64 to 79.
            GetActionName(Index + 0) = "安保紧急停机"
            GetActionName(Index + 1) = "安保输入口1停机"
            GetActionName(Index + 2) = "安保输入口2停机"
            GetActionName(Index + 3) = "安保输入口3停机"
            GetActionName(Index + 4) = "安保输入口4停机"
            GetActionName(Index + 5) = "安保输入口5停机"
            GetActionName(Index + 6) = "安保超速停机"
            GetActionName(Index + 7) = "保留8"
            GetActionName(Index + 8) = "保留9"
            GetActionName(Index + 9) = "保留10"
            GetActionName(Index + 10) = "保留11"
            GetActionName(Index + 11) = "保留12"
            GetActionName(Index + 12) = "保留13"
            GetActionName(Index + 13) = "保留14"
            GetActionName(Index + 14) = "保留15"
            GetActionName(Index + 15) = "保留16"

            ' Each pass i writes the same labels shifted by i * 50 * 16 = 800 slots, covering
            ' i*800 + 32 through i*800 + 751 in blocks of 16. For example, offset 80 in pass 2 is
            ' slot 1600 + 80 = 1680. No label depends on i, so all four passes hold identical
            ' text. Pass 0 starts at 32, so it writes over slots 32 to 47 and 64 to 79 set just
            ' above, and its labels are what those slots hold when the method returns.
            For i = 0 To 3
                ' i*50 is evaluated first and then multiplied by 16. 50*16 = 800, so each pass
                ' spans fifty blocks of 16 slots. Every block below recomputes Index from i
                ' instead of adding 16 to the previous value. Removing or reordering one block
                ' therefore never moves the slots of another. Pass 1 gives 832 here and pass 3
                ' gives 2432.
                Index = i * 50 * 16 + 32
                GetActionName(Index + 0) = "紧急停机"
                GetActionName(Index + 1) = "发动机超速"
                GetActionName(Index + 2) = "速度信号丢失"
                GetActionName(Index + 3) = "远程紧急停机"
                GetActionName(Index + 4) = "ECU报警停机"
                GetActionName(Index + 5) = "ECU通信失败报警停机"
                GetActionName(Index + 6) = "水温高停机输入"
                GetActionName(Index + 7) = "油压低停机输入"
                ' Offsets 8 to 15 switch from shutdowns to warnings and supply faults. Nothing in
                ' this block reads configuration, so its sixteen slots hold the same text on every
                ' call whatever Config_string_define_CN contains. In pass 3, offsets 8 to 15 are
                ' slots 2440 to 2447.
                GetActionName(Index + 8) = "充电失败警告"
                GetActionName(Index + 9) = "起动失败警告"
                GetActionName(Index + 10) = "停机失败警告"
                GetActionName(Index + 11) = "电源1过压警告"
                GetActionName(Index + 12) = "电源2过压警告"
                GetActionName(Index + 13) = "电源1欠压警告"
                GetActionName(Index + 14) = "电源2欠压警告"
                GetActionName(Index + 15) = "电源故障"

                ' 48 is 32 + 16, so this block follows the previous one without a gap. In pass 2
                ' it covers 1648 to 1663. Offsets 14 and 15 get reserved text rather than being
                ' left Nothing, so every slot of this block holds a string after the loop.
                Index = i * 50 * 16 + 48
                GetActionName(Index + 0) = "RPU560B通信失败警告"
                GetActionName(Index + 1) = "DIN16A模块1通信失败"
                GetActionName(Index + 2) = "DIN16A模块2通信失败"
                GetActionName(Index + 3) = "DOUT16B模块1通信失败"
                GetActionName(Index + 4) = "DOUT16B模块2通信失败"
                GetActionName(Index + 5) = "AIN8模块1通信失败警告"
                GetActionName(Index + 6) = "AIN8模块2通信失败警告"
                GetActionName(Index + 7) = "AIN8模块3通信失败警告"
                GetActionName(Index + 8) = "AIN8模块4通信失败警告"
                GetActionName(Index + 9) = "HMP300通信失败"
                GetActionName(Index + 10) = "AIN23模块1通信失败"
                GetActionName(Index + 11) = "AIN23模块2通信失败"
                GetActionName(Index + 12) = "MIO14通信失败"
                GetActionName(Index + 13) = "AIN16M01通信失败"
                GetActionName(Index + 14) = "保留"
                GetActionName(Index + 15) = "保留"

                ' The first configured name of each pass is read in this block. Offsets 0 to 6 are
                ' fixed text, and offset 7 (slot 71 in pass 0, 871 in pass 1) is the first slot
                ' whose text comes from Config_string_define_CN. Suppose that array ends below
                ' index 250. Then the read throws here, and the exception leaves the method, since
                ' nothing catches it. Slots 71 to 79 keep the strings written before the loop.
                ' Everything from 80 on, including the fixed tail, stays Nothing.
                Index = i * 50 * 16 + 64
                GetActionName(Index + 0) = "输入口1断线"
                GetActionName(Index + 1) = "输入口2断线"
                GetActionName(Index + 2) = "输入口3断线"
                GetActionName(Index + 3) = "输入口4断线"
                GetActionName(Index + 4) = "输入口5断线"
                GetActionName(Index + 5) = "输入口6断线"
                GetActionName(Index + 6) = "转速断线警告"
                ' Offsets 71 to 75 take names 250 to 254 with the break-line suffix. The same five
                ' names reappear with a different suffix at offsets 90 to 94.
                GetActionName(Index + 7) = Config_string_define_CN(250) & "断线"
                GetActionName(Index + 8) = Config_string_define_CN(251) & "断线"
                GetActionName(Index + 9) = Config_string_define_CN(252) & "断线"
                GetActionName(Index + 10) = Config_string_define_CN(253) & "断线"
                GetActionName(Index + 11) = Config_string_define_CN(254) & "断线"
                ' Offsets 12 to 15 return to fixed text. Only the five slots at offsets 7 to 11 of
                ' this block change with configuration: 71 to 75 in pass 0 and 1671 to 1675 in
                ' pass 2.
                GetActionName(Index + 12) = "燃油输出断线(安保)"
                GetActionName(Index + 13) = "停机输出断线(安保)"
                GetActionName(Index + 14) = "转速断线(安保)"
                GetActionName(Index + 15) = "急停断线警告(安保)"

                ' Names 255 and 256 each appear twice here: at offsets 80 to 85 with high, low and
                ' open, and at 86 to 89 with the shutdown suffixes. Names 250 to 254 take the
                ' shutdown suffix at 90 to 94.
                Index = i * 50 * 16 + 80
                ' Name 255 fills offsets 0 to 2 with the high, low and open suffixes, and name 256
                ' repeats that pattern at 3 to 5. In pass 1 these are slots 880 to 885. Index 256
                ' is the highest fixed index this method reads from Config_string_define_CN, so
                ' the array has to reach it. If it does not, the read at slot 83 of pass 0 throws,
                ' and slots from 83 on stay Nothing.
                GetActionName(Index + 0) = Config_string_define_CN(255) & "高警告"
                GetActionName(Index + 1) = Config_string_define_CN(255) & "低警告"
                GetActionName(Index + 2) = Config_string_define_CN(255) & "开路"
                GetActionName(Index + 3) = Config_string_define_CN(256) & "高警告"
                GetActionName(Index + 4) = Config_string_define_CN(256) & "低警告"
                GetActionName(Index + 5) = Config_string_define_CN(256) & "开路"
                ' Offsets 6 to 9 hold shutdown labels in the order 255, 255, 256, 256: two per
                ' name and no open entry. One stride cannot address both the warning triples above
                ' and these pairs. Name 256's high warning is offset 3, while its high shutdown is
                ' offset 8.
                GetActionName(Index + 6) = Config_string_define_CN(255) & "高停机"
                GetActionName(Index + 7) = Config_string_define_CN(255) & "低停机"
                GetActionName(Index + 8) = Config_string_define_CN(256) & "高停机"
                GetActionName(Index + 9) = Config_string_define_CN(256) & "低停机"
                ' Offsets 10 to 14 give names 250 to 254 the shutdown suffix. In pass 0, name 252
                ' sits at slot 92 with this suffix and at slot 73 with the break-line suffix. That
                ' is 19 slots apart, and the same gap of 19 holds for all five names.
                GetActionName(Index + 10) = Config_string_define_CN(250) & "停机"
                GetActionName(Index + 11) = Config_string_define_CN(251) & "停机"
                GetActionName(Index + 12) = Config_string_define_CN(252) & "停机"
                GetActionName(Index + 13) = Config_string_define_CN(253) & "停机"
                GetActionName(Index + 14) = Config_string_define_CN(254) & "停机"
                ' The last offset of this block is slot 95 in pass 0 and 895 in pass 1. It gets
                ' reserved text, so no configured name lands there.
                GetActionName(Index + 15) = "保留"

                Index = i * 50 * 16 + 96
                ' This block has fixed text only. Pass 0 covers 96 to 111 and pass 3 covers 2496
                ' to 2511. Reserved text at offsets 3 to 5 separates the first three labels from
                ' the fault labels that follow. A reader that looks up offset 6 therefore reaches
                ' the storage label whatever happens to the reserved ones.
                GetActionName(Index + 0) = "紧急停机(安保)"
                GetActionName(Index + 1) = "超速停机(安保)"
                GetActionName(Index + 2) = "超速警告(安保)"
                GetActionName(Index + 3) = "保留"
                GetActionName(Index + 4) = "保留"
                GetActionName(Index + 5) = "保留"
                GetActionName(Index + 6) = "U盘容量不足"
                GetActionName(Index + 7) = "预润滑失败"
                GetActionName(Index + 8) = "ECU警告"
                GetActionName(Index + 9) = "齿轮箱错相"
                GetActionName(Index + 10) = "齿轮箱油压低"
                GetActionName(Index + 11) = "齿轮箱工作油压低"
                GetActionName(Index + 12) = "排气挡板打开故障"
                GetActionName(Index + 13) = "排气挡板关闭故障"
                GetActionName(Index + 14) = "百叶窗打开故障"
                GetActionName(Index + 15) = "百叶窗关闭故障"

                Index = i * 50 * 16 + 112
                ' Trip labels sit at offsets 0 to 6, 8 and 10. Reserved text at 7, 9 and 11 to 15
                ' keeps each trip label on a fixed offset. In pass 1, for example, the
                ' reverse-power trip at offset 10 is slot 922.
                GetActionName(Index + 0) = "过压跳闸报警"
                GetActionName(Index + 1) = "欠压跳闸报警"
                GetActionName(Index + 2) = "缺相跳闸报警"
                GetActionName(Index + 3) = "逆相序跳闸报警"
                GetActionName(Index + 4) = "过频跳闸报警"
                GetActionName(Index + 5) = "欠频跳闸报警"
                GetActionName(Index + 6) = "过流跳闸报警"
                GetActionName(Index + 7) = "保留"
                GetActionName(Index + 8) = "过功率跳闸报警"
                GetActionName(Index + 9) = "保留"
                GetActionName(Index + 10) = "逆功率跳闸报警"
                GetActionName(Index + 11) = "保留"
                GetActionName(Index + 12) = "保留"
                GetActionName(Index + 13) = "保留"
                GetActionName(Index + 14) = "保留"
                GetActionName(Index + 15) = "保留"

                Index = i * 50 * 16 + 128
                ' Warnings sit at offsets 0, 1, 4, 5, 7, 9, 11 and 12, which is not the trip
                ' block's pattern. Over-current is offset 6 in the trip block (slot 118) but
                ' offset 7 here (slot 135). A trip slot plus 16 therefore does not always give the
                ' warning slot for the same quantity.
                GetActionName(Index + 0) = "过压警告"
                GetActionName(Index + 1) = "欠压警告报警"
                GetActionName(Index + 2) = "保留"
                GetActionName(Index + 3) = "保留"
                GetActionName(Index + 4) = "过频警告报警"
                GetActionName(Index + 5) = "欠频警告报警"
                GetActionName(Index + 6) = "保留"
                GetActionName(Index + 7) = "过流警告"
                GetActionName(Index + 8) = "保留"
                GetActionName(Index + 9) = "过功率警告"
                GetActionName(Index + 10) = "保留"
                GetActionName(Index + 11) = "逆功率警告"
                GetActionName(Index + 12) = "发电过流预报警 "
                GetActionName(Index + 13) = "保留"
                GetActionName(Index + 14) = "保留"
                GetActionName(Index + 15) = "保留"

                '模拟开关量传感器
                Index = i * 50 * 16 + 192
                ' Each sensor here fills three consecutive slots, high, low and open, and the
                ' triples run across the 16-slot block boundary. Names 32 to 41 give 30 slots from
                ' offset 192 to 221. Name 37 starts at 207, with its low and open at 208 and 209,
                ' and 222 and 223 are reserved. A name that is Nothing still yields a label,
                ' because & treats Nothing as empty and leaves only the suffix.
                GetActionName(Index + 0) = Config_string_define_CN(32) & "高"
                ' Name n, for n from 32 to 41, starts at offset 192 + 3*(n - 32). Name 34
                ' therefore takes 198 to 200 in pass 0, and 998 to 1000 in pass 1. Name 32's
                ' triple ends at 194, one slot after this low label.
                GetActionName(Index + 1) = Config_string_define_CN(32) & "低"
                GetActionName(Index + 2) = Config_string_define_CN(32) & "开路"
                GetActionName(Index + 3) = Config_string_define_CN(33) & "高"
                GetActionName(Index + 4) = Config_string_define_CN(33) & "低"
                GetActionName(Index + 5) = Config_string_define_CN(33) & "开路"
                GetActionName(Index + 6) = Config_string_define_CN(34) & "高"
                GetActionName(Index + 7) = Config_string_define_CN(34) & "低"
                GetActionName(Index + 8) = Config_string_define_CN(34) & "开路"
                GetActionName(Index + 9) = Config_string_define_CN(35) & "高"
                GetActionName(Index + 10) = Config_string_define_CN(35) & "低"
                GetActionName(Index + 11) = Config_string_define_CN(35) & "开路"

                GetActionName(Index + 12) = Config_string_define_CN(36) & "高"
                GetActionName(Index + 13) = Config_string_define_CN(36) & "低"
                GetActionName(Index + 14) = Config_string_define_CN(36) & "开路"
                GetActionName(Index + 15) = Config_string_define_CN(37) & "高"

                ' This block continues the triples from the block above. Inserting or removing a
                ' sensor shifts every later slot in both blocks.
                Index = i * 50 * 16 + 208
                ' Offsets 0 and 1 finish name 37: slots 208 and 209 in pass 0, and 2608 and 2609
                ' in pass 3. Name 38 then starts at offset 2. Every remaining triple in this block
                ' stays inside the block, ending with name 41's open label at 221.
                GetActionName(Index + 0) = Config_string_define_CN(37) & "低"
                GetActionName(Index + 1) = Config_string_define_CN(37) & "开路"

                GetActionName(Index + 2) = Config_string_define_CN(38) & "高"
                GetActionName(Index + 3) = Config_string_define_CN(38) & "低"
                GetActionName(Index + 4) = Config_string_define_CN(38) & "开路"

                GetActionName(Index + 5) = Config_string_define_CN(39) & "高"
                GetActionName(Index + 6) = Config_string_define_CN(39) & "低"
                GetActionName(Index + 7) = Config_string_define_CN(39) & "开路"

                GetActionName(Index + 8) = Config_string_define_CN(40) & "高"
                GetActionName(Index + 9) = Config_string_define_CN(40) & "低"
                GetActionName(Index + 10) = Config_string_define_CN(40) & "开路"

                GetActionName(Index + 11) = Config_string_define_CN(41) & "高"
                GetActionName(Index + 12) = Config_string_define_CN(41) & "低"
                GetActionName(Index + 13) = Config_string_define_CN(41) & "开路"
                ' Offsets 14 and 15 are slots 222 and 223. They are reserved, so the output names
                ' that follow start on 224, the first slot of the next 16-slot block.
                GetActionName(Index + 14) = "保留15"
                GetActionName(Index + 15) = "保留16"


                ' 开关量输出
                Index = i * 50 * 16 + 224
                ' Names 0 to 17 are used whole, one per slot, with no suffix: offsets 224 to 239
                ' here and 240 and 241 in the next block.
                GetActionName(Index + 0) = Config_string_define_CN(0)
                ' Name k lands on offset 224 + k with no suffix: name 9 at 233 in pass 0 and 1033
                ' in pass 1. Nothing is appended here, so a name that is Nothing leaves its slot
                ' Nothing. In the suffixed blocks, by contrast, & turns a missing name into the
                ' bare suffix.
                GetActionName(Index + 1) = Config_string_define_CN(1)
                GetActionName(Index + 2) = Config_string_define_CN(2)
                GetActionName(Index + 3) = Config_string_define_CN(3)
                GetActionName(Index + 4) = Config_string_define_CN(4)
                GetActionName(Index + 5) = Config_string_define_CN(5)
                GetActionName(Index + 6) = Config_string_define_CN(6)
                GetActionName(Index + 7) = Config_string_define_CN(7)
                GetActionName(Index + 8) = Config_string_define_CN(8)
                GetActionName(Index + 9) = Config_string_define_CN(9)
                GetActionName(Index + 10) = Config_string_define_CN(10)
                GetActionName(Index + 11) = Config_string_define_CN(11)
                GetActionName(Index + 12) = Config_string_define_CN(12)
                GetActionName(Index + 13) = Config_string_define_CN(13)
                GetActionName(Index + 14) = Config_string_define_CN(14)
                GetActionName(Index + 15) = Config_string_define_CN(15)

                ' Names 16 and 17 end the output list at offsets 240 and 241, and 242 to 246 are
                ' reserved. Names 247 to 249 then take high, low and a reserved slot each, ending
                ' at 255.
                Index = i * 50 * 16 + 240
                ' Names 16 and 17 keep the 224 + k rule across the block boundary. They sit at 240
                ' and 241, or 1840 and 1841 in pass 2. Like the block above, they are copied whole
                ' with no suffix.
                GetActionName(Index + 0) = Config_string_define_CN(16)
                GetActionName(Index + 1) = Config_string_define_CN(17)
                GetActionName(Index + 2) = "保留3"
                GetActionName(Index + 3) = "保留4"
                GetActionName(Index + 4) = "保留5"
                GetActionName(Index + 5) = "保留6"
                GetActionName(Index + 6) = "保留7"

                ' Name 247 lands on offset 247 of the pass, name 248 on 250 and name 249 on 253,
                ' three slots apart. In pass 1, name 248's high and low labels are slots 1050 and
                ' 1051, and its reserved companion is 1052.
                GetActionName(Index + 7) = Config_string_define_CN(247) & "高"
                GetActionName(Index + 8) = Config_string_define_CN(247) & "低"
                GetActionName(Index + 9) = "保留10"

                GetActionName(Index + 10) = Config_string_define_CN(248) & "高"
                GetActionName(Index + 11) = Config_string_define_CN(248) & "低"
                GetActionName(Index + 12) = "保留13"

                ' Name 249's high and low labels take offsets 13 and 14. Its reserved companion is
                ' the numbered reserved text at offset 15, slot 255. The next range then starts at
                ' 256, on a block boundary.
                GetActionName(Index + 13) = Config_string_define_CN(249) & "高"
                GetActionName(Index + 14) = Config_string_define_CN(249) & "低"

                GetActionName(Index + 15) = "保留16"

                ' 公用模拟量输入
                Index = i * 50 * 16 + 256
                ' Names 74 to 105 run as 32 high/low/open triples over 96 slots, offsets 256 to
                ' 351, through this and the next five blocks. Name n starts at 256 + 3*(n - 74),
                ' so name 79 starts at 271, and its low and open are at 272 and 273.
                GetActionName(Index + 0) = Config_string_define_CN(74) & "高"
                ' Name 74's triple is slots 256 to 258 in pass 0 and 1056 to 1058 in pass 1. Its
                ' low label is slot 257, or 2657 in pass 3. Every later name in this range follows
                ' three slots after the one before it.
                GetActionName(Index + 1) = Config_string_define_CN(74) & "低"
                GetActionName(Index + 2) = Config_string_define_CN(74) & "开路"
                GetActionName(Index + 3) = Config_string_define_CN(75) & "高"
                GetActionName(Index + 4) = Config_string_define_CN(75) & "低"
                GetActionName(Index + 5) = Config_string_define_CN(75) & "开路"
                GetActionName(Index + 6) = Config_string_define_CN(76) & "高"
                GetActionName(Index + 7) = Config_string_define_CN(76) & "低"
                GetActionName(Index + 8) = Config_string_define_CN(76) & "开路"
                GetActionName(Index + 9) = Config_string_define_CN(77) & "高"
                GetActionName(Index + 10) = Config_string_define_CN(77) & "低"
                GetActionName(Index + 11) = Config_string_define_CN(77) & "开路"
                GetActionName(Index + 12) = Config_string_define_CN(78) & "高"
                GetActionName(Index + 13) = Config_string_define_CN(78) & "低"
                GetActionName(Index + 14) = Config_string_define_CN(78) & "开路"
                GetActionName(Index + 15) = Config_string_define_CN(79) & "高"

                ' Continues the triples for names 74 to 105; each new Index picks up in the middle
                ' of a sensor whenever the previous block ended on its high or low slot.
                Index = i * 50 * 16 + 272
                ' Name 79's triple started at 271, so its low and open labels land at 272 and 273.
                ' Name 80 then begins at 274 = 256 + 3*6, which matches the formula given for this
                ' range.
                GetActionName(Index + 0) = Config_string_define_CN(79) & "低"
                GetActionName(Index + 1) = Config_string_define_CN(79) & "开路"
                GetActionName(Index + 2) = Config_string_define_CN(80) & "高"
                GetActionName(Index + 3) = Config_string_define_CN(80) & "低"
                GetActionName(Index + 4) = Config_string_define_CN(80) & "开路"
                GetActionName(Index + 5) = Config_string_define_CN(81) & "高"
                GetActionName(Index + 6) = Config_string_define_CN(81) & "低"
                GetActionName(Index + 7) = Config_string_define_CN(81) & "开路"
                GetActionName(Index + 8) = Config_string_define_CN(82) & "高"
                GetActionName(Index + 9) = Config_string_define_CN(82) & "低"
                GetActionName(Index + 10) = Config_string_define_CN(82) & "开路"
                GetActionName(Index + 11) = Config_string_define_CN(83) & "高"
                GetActionName(Index + 12) = Config_string_define_CN(83) & "低"
                GetActionName(Index + 13) = Config_string_define_CN(83) & "开路"
                GetActionName(Index + 14) = Config_string_define_CN(84) & "高"
                GetActionName(Index + 15) = Config_string_define_CN(84) & "低"

                Index = i * 50 * 16 + 288
                ' Name 84 began at 286, so only its open label reaches this block, at 288. Names
                ' 85 to 89 then fit whole. Name 89's open label at 303 is the block's last offset,
                ' so the next block begins on a fresh name.
                GetActionName(Index + 0) = Config_string_define_CN(84) & "开路"
                GetActionName(Index + 1) = Config_string_define_CN(85) & "高"
                GetActionName(Index + 2) = Config_string_define_CN(85) & "低"
                GetActionName(Index + 3) = Config_string_define_CN(85) & "开路"
                GetActionName(Index + 4) = Config_string_define_CN(86) & "高"
                GetActionName(Index + 5) = Config_string_define_CN(86) & "低"
                GetActionName(Index + 6) = Config_string_define_CN(86) & "开路"
                GetActionName(Index + 7) = Config_string_define_CN(87) & "高"
                GetActionName(Index + 8) = Config_string_define_CN(87) & "低"
                GetActionName(Index + 9) = Config_string_define_CN(87) & "开路"
                GetActionName(Index + 10) = Config_string_define_CN(88) & "高"
                GetActionName(Index + 11) = Config_string_define_CN(88) & "低"
                GetActionName(Index + 12) = Config_string_define_CN(88) & "开路"
                GetActionName(Index + 13) = Config_string_define_CN(89) & "高"
                GetActionName(Index + 14) = Config_string_define_CN(89) & "低"
                GetActionName(Index + 15) = Config_string_define_CN(89) & "开路"

                Index = i * 50 * 16 + 304
                ' Name 90 starts exactly at 304 = 256 + 3*16. Within names 74 to 105, only slots
                ' 256 and 304 begin a block on a fresh triple. Blocks 272, 288, 320 and 336 each
                ' begin partway through a name.
                GetActionName(Index + 0) = Config_string_define_CN(90) & "高"
                GetActionName(Index + 1) = Config_string_define_CN(90) & "低"
                GetActionName(Index + 2) = Config_string_define_CN(90) & "开路"
                GetActionName(Index + 3) = Config_string_define_CN(91) & "高"
                GetActionName(Index + 4) = Config_string_define_CN(91) & "低"
                GetActionName(Index + 5) = Config_string_define_CN(91) & "开路"
                GetActionName(Index + 6) = Config_string_define_CN(92) & "高"
                GetActionName(Index + 7) = Config_string_define_CN(92) & "低"
                GetActionName(Index + 8) = Config_string_define_CN(92) & "开路"
                GetActionName(Index + 9) = Config_string_define_CN(93) & "高"
                GetActionName(Index + 10) = Config_string_define_CN(93) & "低"
                GetActionName(Index + 11) = Config_string_define_CN(93) & "开路"
                GetActionName(Index + 12) = Config_string_define_CN(94) & "高"
                GetActionName(Index + 13) = Config_string_define_CN(94) & "低"
                GetActionName(Index + 14) = Config_string_define_CN(94) & "开路"
                GetActionName(Index + 15) = Config_string_define_CN(95) & "高"

                Index = i * 50 * 16 + 320
                ' Name 95 started at 319, so its low and open labels are 320 and 321. Name 100
                ' starts at 334, and its open label crosses into the next block at 336.
                GetActionName(Index + 0) = Config_string_define_CN(95) & "低"
                GetActionName(Index + 1) = Config_string_define_CN(95) & "开路"
                GetActionName(Index + 2) = Config_string_define_CN(96) & "高"
                GetActionName(Index + 3) = Config_string_define_CN(96) & "低"
                GetActionName(Index + 4) = Config_string_define_CN(96) & "开路"
                GetActionName(Index + 5) = Config_string_define_CN(97) & "高"
                GetActionName(Index + 6) = Config_string_define_CN(97) & "低"
                GetActionName(Index + 7) = Config_string_define_CN(97) & "开路"
                GetActionName(Index + 8) = Config_string_define_CN(98) & "高"
                GetActionName(Index + 9) = Config_string_define_CN(98) & "低"
                GetActionName(Index + 10) = Config_string_define_CN(98) & "开路"
                GetActionName(Index + 11) = Config_string_define_CN(99) & "高"
                GetActionName(Index + 12) = Config_string_define_CN(99) & "低"
                GetActionName(Index + 13) = Config_string_define_CN(99) & "开路"
                GetActionName(Index + 14) = Config_string_define_CN(100) & "高"
                GetActionName(Index + 15) = Config_string_define_CN(100) & "低"

                Index = i * 50 * 16 + 336
                ' Name 100's open label is slot 336, or 1136 in pass 1. Names 101 to 105 then end
                ' exactly at 351, the last slot of the triples that began at 256.
                GetActionName(Index + 0) = Config_string_define_CN(100) & "开路"
                GetActionName(Index + 1) = Config_string_define_CN(101) & "高"
                GetActionName(Index + 2) = Config_string_define_CN(101) & "低"
                GetActionName(Index + 3) = Config_string_define_CN(101) & "开路"
                GetActionName(Index + 4) = Config_string_define_CN(102) & "高"
                GetActionName(Index + 5) = Config_string_define_CN(102) & "低"
                GetActionName(Index + 6) = Config_string_define_CN(102) & "开路"
                GetActionName(Index + 7) = Config_string_define_CN(103) & "高"
                GetActionName(Index + 8) = Config_string_define_CN(103) & "低"
                GetActionName(Index + 9) = Config_string_define_CN(103) & "开路"
                GetActionName(Index + 10) = Config_string_define_CN(104) & "高"
                GetActionName(Index + 11) = Config_string_define_CN(104) & "低"
                GetActionName(Index + 12) = Config_string_define_CN(104) & "开路"
                GetActionName(Index + 13) = Config_string_define_CN(105) & "高"
                GetActionName(Index + 14) = Config_string_define_CN(105) & "低"
                GetActionName(Index + 15) = Config_string_define_CN(105) & "开路"

                ' Names 42 to 73 fill offsets 352 to 383 one per slot with no suffix. The loop
                ' then skips 384 to 415 and resumes at 416.
                Index = i * 50 * 16 + 352
                ' Name n goes to offset 352 + (n - 42). Name 50 is at 360, and in pass 3 name 57
                ' is at 2767. Names are copied whole, so a name that is Nothing stays Nothing in
                ' its slot.
                GetActionName(Index + 0) = Config_string_define_CN(42)
                GetActionName(Index + 1) = Config_string_define_CN(43)
                GetActionName(Index + 2) = Config_string_define_CN(44)
                GetActionName(Index + 3) = Config_string_define_CN(45)
                GetActionName(Index + 4) = Config_string_define_CN(46)
                GetActionName(Index + 5) = Config_string_define_CN(47)
                GetActionName(Index + 6) = Config_string_define_CN(48)
                GetActionName(Index + 7) = Config_string_define_CN(49)
                GetActionName(Index + 8) = Config_string_define_CN(50)
                GetActionName(Index + 9) = Config_string_define_CN(51)
                GetActionName(Index + 10) = Config_string_define_CN(52)
                GetActionName(Index + 11) = Config_string_define_CN(53)
                GetActionName(Index + 12) = Config_string_define_CN(54)
                GetActionName(Index + 13) = Config_string_define_CN(55)
                GetActionName(Index + 14) = Config_string_define_CN(56)
                GetActionName(Index + 15) = Config_string_define_CN(57)
                Index = i * 50 * 16 + 368
                ' The same rule continues: name 58 at 368 and name 73 at 383. Slot 383 is the last
                ' slot before the stretch the loop does not write, and the next Index jumps by 48
                ' rather than 16.
                GetActionName(Index + 0) = Config_string_define_CN(58)
                GetActionName(Index + 1) = Config_string_define_CN(59)
                GetActionName(Index + 2) = Config_string_define_CN(60)
                GetActionName(Index + 3) = Config_string_define_CN(61)
                GetActionName(Index + 4) = Config_string_define_CN(62)
                GetActionName(Index + 5) = Config_string_define_CN(63)
                GetActionName(Index + 6) = Config_string_define_CN(64)
                GetActionName(Index + 7) = Config_string_define_CN(65)
                GetActionName(Index + 8) = Config_string_define_CN(66)
                GetActionName(Index + 9) = Config_string_define_CN(67)
                GetActionName(Index + 10) = Config_string_define_CN(68)
                GetActionName(Index + 11) = Config_string_define_CN(69)
                GetActionName(Index + 12) = Config_string_define_CN(70)
                GetActionName(Index + 13) = Config_string_define_CN(71)
                GetActionName(Index + 14) = Config_string_define_CN(72)
                GetActionName(Index + 15) = Config_string_define_CN(73)

                ' ECU sensors take three slots each: high, low and one reserved. Sensor n (1 to
                ' 20) starts at offset 416 + 3*(n - 1), so sensor 6 starts at 431 and runs into
                ' the next block. Sensor 20 ends with its reserved slot at 475, and 476 to 479 are
                ' reserved.
                Index = i * 50 * 16 + 416
                ' ECU_number is declared inside the loop body but assigned before every use, so
                ' its value from the previous pass never matters.
                Dim ECU_number As Integer
                ' ECU_number is the record number, set to 0 through 19 one sensor at a time.
                ' Sensor n always uses ECU_number n - 1. The fallback text's number and the record
                ' number therefore stay exactly one apart in every group below.
                ECU_number = 0
                ' Subtracts 1 from the first word of an ECU sensor record to get an offset into
                ' the names that start at index 258. Records are 45 words apart from 1012, so
                ' ECU_number 3 reads ModConfig_SYDETIX(1147); a stored 5 gives j = 4 and the name
                ' at 262. A stored value below 1 gives an index below 258. An index outside
                ' Config_string_define_CN throws before any label is written.
                j = ModConfig_SYDETIX(1012 + ECU_number * 45 + 0) - 1
                ' IIf is an ordinary function, so both the name lookup and the fallback are
                ' evaluated on every call. Its result is Object until & turns it into a string.
                ' VB's = treats Nothing as equal to "", so a missing or empty name falls back to
                ' the numbered text and then takes the suffix.
                GetActionName(Index + 0) = IIf(Config_string_define_CN(258 + j) = "", "ECU传感器1", Config_string_define_CN(258 + j)) & "高"
                ' The low label repeats the whole lookup instead of reusing the high label's
                ' result. The two labels show the same name only because nothing changes j,
                ' Config_string_define_CN or ModConfig_SYDETIX between them. Each IIf reads the
                ' name twice, once for the test and once for the value, so one sensor costs four
                ' reads of the array.
                GetActionName(Index + 1) = IIf(Config_string_define_CN(258 + j) = "", "ECU传感器1", Config_string_define_CN(258 + j)) & "低"
                ' Offset 2 is the sensor's third slot and holds reserved text. ECU sensors get
                ' high and low labels only, with no open label, unlike the configured analog
                ' triples elsewhere in the pass.
                GetActionName(Index + 2) = "保留"
                ECU_number = 1
                ' Record 1 starts at 1012 + 45 = 1057. If that position holds 3, j becomes 2, and
                ' both labels of sensor 2 use Config_string_define_CN(260). Those labels go to
                ' slots 419 and 420 in pass 0.
                j = ModConfig_SYDETIX(1012 + ECU_number * 45 + 0) - 1
                GetActionName(Index + 3) = IIf(Config_string_define_CN(258 + j) = "", "ECU传感器2", Config_string_define_CN(258 + j)) & "高"
                GetActionName(Index + 4) = IIf(Config_string_define_CN(258 + j) = "", "ECU传感器2", Config_string_define_CN(258 + j)) & "低"
                GetActionName(Index + 5) = "保留"
                ECU_number = 2
                ' Record 2 is at 1102. Sensor 3's labels go to 422 and 423 in pass 0, and to 1222
                ' and 1223 in pass 1. A name index that throws here stops the method. Every slot
                ' the loop has not yet written keeps Nothing: from 422 to the end of pass 0, all
                ' later passes, and the whole fixed tail.
                j = ModConfig_SYDETIX(1012 + ECU_number * 45 + 0) - 1
                GetActionName(Index + 6) = IIf(Config_string_define_CN(258 + j) = "", "ECU传感器3", Config_string_define_CN(258 + j)) & "高"
                GetActionName(Index + 7) = IIf(Config_string_define_CN(258 + j) = "", "ECU传感器3", Config_string_define_CN(258 + j)) & "低"
                GetActionName(Index + 8) = "保留"
                ECU_number = 3
                ' Record 3 is at 1147 and feeds sensor 4 at slots 425 and 426. Only j picks the
                ' name. Two sensors whose records hold the same value therefore get the same name,
                ' and nothing here prevents or detects that.
                j = ModConfig_SYDETIX(1012 + ECU_number * 45 + 0) - 1
                GetActionName(Index + 9) = IIf(Config_string_define_CN(258 + j) = "", "ECU传感器4", Config_string_define_CN(258 + j)) & "高"
                GetActionName(Index + 10) = IIf(Config_string_define_CN(258 + j) = "", "ECU传感器4", Config_string_define_CN(258 + j)) & "低"
                GetActionName(Index + 11) = "保留"
                ECU_number = 4
                ' Record 4 is at 1192. Sensor 5 takes 428 and 429, with 430 reserved. Its numbered
                ' fallback is used whenever the name at 258 + j is Nothing or empty.
                j = ModConfig_SYDETIX(1012 + ECU_number * 45 + 0) - 1
                GetActionName(Index + 12) = IIf(Config_string_define_CN(258 + j) = "", "ECU传感器5", Config_string_define_CN(258 + j)) & "高"
                GetActionName(Index + 13) = IIf(Config_string_define_CN(258 + j) = "", "ECU传感器5", Config_string_define_CN(258 + j)) & "低"
                GetActionName(Index + 14) = "保留"
                ECU_number = 5
                ' Record 5 is at 1237. Only sensor 6's high label fits in this block, at 431. Its
                ' low label is the first slot of the next block.
                j = ModConfig_SYDETIX(1012 + ECU_number * 45 + 0) - 1
                GetActionName(Index + 15) = IIf(Config_string_define_CN(258 + j) = "", "ECU传感器6", Config_string_define_CN(258 + j)) & "高"
                ' j is not read again here. The low label on the next line belongs to ECU sensor 6
                ' and still uses the j read for ECU_number 5, so nothing that changes j may go
                ' between these lines.
                Index = i * 50 * 16 + 432
                GetActionName(Index + 0) = IIf(Config_string_define_CN(258 + j) = "", "ECU传感器6", Config_string_define_CN(258 + j)) & "低"
                ' Slot 433 (1233 in pass 1) is sensor 6's reserved slot. Sensor 7 then starts at
                ' 434 and reads record 6 at 1282.
                GetActionName(Index + 1) = "保留"
                ECU_number = 6
                j = ModConfig_SYDETIX(1012 + ECU_number * 45 + 0) - 1
                GetActionName(Index + 2) = IIf(Config_string_define_CN(258 + j) = "", "ECU传感器7", Config_string_define_CN(258 + j)) & "高"
                GetActionName(Index + 3) = IIf(Config_string_define_CN(258 + j) = "", "ECU传感器7", Config_string_define_CN(258 + j)) & "低"
                GetActionName(Index + 4) = "保留"
                ECU_number = 7
                j = ModConfig_SYDETIX(1012 + ECU_number * 45 + 0) - 1
                GetActionName(Index + 5) = IIf(Config_string_define_CN(258 + j) = "", "ECU传感器8", Config_string_define_CN(258 + j)) & "高"
                GetActionName(Index + 6) = IIf(Config_string_define_CN(258 + j) = "", "ECU传感器8", Config_string_define_CN(258 + j)) & "低"
                GetActionName(Index + 7) = "保留"
                ECU_number = 8
                ' Record 8 is at 1372. Sensor 9 takes 440 and 441 in pass 0, and 2840 and 2841 in
                ' pass 3, with its reserved slot right after.
                j = ModConfig_SYDETIX(1012 + ECU_number * 45 + 0) - 1
                GetActionName(Index + 8) = IIf(Config_string_define_CN(258 + j) = "", "ECU传感器9", Config_string_define_CN(258 + j)) & "高"
                GetActionName(Index + 9) = IIf(Config_string_define_CN(258 + j) = "", "ECU传感器9", Config_string_define_CN(258 + j)) & "低"
                GetActionName(Index + 10) = "保留"
                ECU_number = 9
                j = ModConfig_SYDETIX(1012 + ECU_number * 45 + 0) - 1
                GetActionName(Index + 11) = IIf(Config_string_define_CN(258 + j) = "", "ECU传感器10", Config_string_define_CN(258 + j)) & "高"
                GetActionName(Index + 12) = IIf(Config_string_define_CN(258 + j) = "", "ECU传感器10", Config_string_define_CN(258 + j)) & "低"
                GetActionName(Index + 13) = "保留"
                ECU_number = 10
                ' Record 10 is at 1462. Sensor 11 takes the last two slots of this block, 446 and
                ' 447. Its reserved slot opens the next block at 448.
                j = ModConfig_SYDETIX(1012 + ECU_number * 45 + 0) - 1
                GetActionName(Index + 14) = IIf(Config_string_define_CN(258 + j) = "", "ECU传感器11", Config_string_define_CN(258 + j)) & "高"
                GetActionName(Index + 15) = IIf(Config_string_define_CN(258 + j) = "", "ECU传感器11", Config_string_define_CN(258 + j)) & "低"
                Index = i * 50 * 16 + 448
                ' This is sensor 11's reserved slot. Sensors 12 to 16 then fit whole in 449 to
                ' 463. They read records 11 to 15 at 1507, 1552, 1597, 1642 and 1687.
                GetActionName(Index + 0) = "保留"
                ECU_number = 11
                j = ModConfig_SYDETIX(1012 + ECU_number * 45 + 0) - 1
                GetActionName(Index + 1) = IIf(Config_string_define_CN(258 + j) = "", "ECU传感器12", Config_string_define_CN(258 + j)) & "高"
                GetActionName(Index + 2) = IIf(Config_string_define_CN(258 + j) = "", "ECU传感器12", Config_string_define_CN(258 + j)) & "低"
                GetActionName(Index + 3) = "保留"
                ECU_number = 12
                j = ModConfig_SYDETIX(1012 + ECU_number * 45 + 0) - 1
                GetActionName(Index + 4) = IIf(Config_string_define_CN(258 + j) = "", "ECU传感器13", Config_string_define_CN(258 + j)) & "高"
                GetActionName(Index + 5) = IIf(Config_string_define_CN(258 + j) = "", "ECU传感器13", Config_string_define_CN(258 + j)) & "低"
                GetActionName(Index + 6) = "保留"
                ECU_number = 13
                j = ModConfig_SYDETIX(1012 + ECU_number * 45 + 0) - 1
                GetActionName(Index + 7) = IIf(Config_string_define_CN(258 + j) = "", "ECU传感器14", Config_string_define_CN(258 + j)) & "高"
                GetActionName(Index + 8) = IIf(Config_string_define_CN(258 + j) = "", "ECU传感器14", Config_string_define_CN(258 + j)) & "低"
                GetActionName(Index + 9) = "保留"
                ECU_number = 14
                j = ModConfig_SYDETIX(1012 + ECU_number * 45 + 0) - 1
                GetActionName(Index + 10) = IIf(Config_string_define_CN(258 + j) = "", "ECU传感器15", Config_string_define_CN(258 + j)) & "高"
                GetActionName(Index + 11) = IIf(Config_string_define_CN(258 + j) = "", "ECU传感器15", Config_string_define_CN(258 + j)) & "低"
                GetActionName(Index + 12) = "保留"
                ECU_number = 15
                j = ModConfig_SYDETIX(1012 + ECU_number * 45 + 0) - 1
                GetActionName(Index + 13) = IIf(Config_string_define_CN(258 + j) = "", "ECU传感器16", Config_string_define_CN(258 + j)) & "高"
                GetActionName(Index + 14) = IIf(Config_string_define_CN(258 + j) = "", "ECU传感器16", Config_string_define_CN(258 + j)) & "低"
                GetActionName(Index + 15) = "保留"
                Index = i * 50 * 16 + 464
                ECU_number = 16
                ' Record 16 is at 1732. Sensors 17 to 20 start at 464, 467, 470 and 473. None of
                ' their triples crosses a block boundary.
                j = ModConfig_SYDETIX(1012 + ECU_number * 45 + 0) - 1
                GetActionName(Index + 0) = IIf(Config_string_define_CN(258 + j) = "", "ECU传感器17", Config_string_define_CN(258 + j)) & "高"
                GetActionName(Index + 1) = IIf(Config_string_define_CN(258 + j) = "", "ECU传感器17", Config_string_define_CN(258 + j)) & "低"
                GetActionName(Index + 2) = "保留"
                ECU_number = 17
                j = ModConfig_SYDETIX(1012 + ECU_number * 45 + 0) - 1
                GetActionName(Index + 3) = IIf(Config_string_define_CN(258 + j) = "", "ECU传感器18", Config_string_define_CN(258 + j)) & "高"
                GetActionName(Index + 4) = IIf(Config_string_define_CN(258 + j) = "", "ECU传感器18", Config_string_define_CN(258 + j)) & "低"
                GetActionName(Index + 5) = "保留"
                ECU_number = 18
                j = ModConfig_SYDETIX(1012 + ECU_number * 45 + 0) - 1
                GetActionName(Index + 6) = IIf(Config_string_define_CN(258 + j) = "", "ECU传感器19", Config_string_define_CN(258 + j)) & "高"
                GetActionName(Index + 7) = IIf(Config_string_define_CN(258 + j) = "", "ECU传感器19", Config_string_define_CN(258 + j)) & "低"
                GetActionName(Index + 8) = "保留"
                ECU_number = 19
                ' Record 19 is read at 1012 + 19*45 = 1867, the highest ModConfig_SYDETIX position
                ' this method uses, so that store has to reach 1867. Sensor 20's labels are 473
                ' and 474 in pass 0, and 2873 and 2874 in pass 3.
                j = ModConfig_SYDETIX(1012 + ECU_number * 45 + 0) - 1
                GetActionName(Index + 9) = IIf(Config_string_define_CN(258 + j) = "", "ECU传感器20", Config_string_define_CN(258 + j)) & "高"
                GetActionName(Index + 10) = IIf(Config_string_define_CN(258 + j) = "", "ECU传感器20", Config_string_define_CN(258 + j)) & "低"
                GetActionName(Index + 11) = "保留"
                GetActionName(Index + 12) = "保留"
                GetActionName(Index + 13) = "保留"
                GetActionName(Index + 14) = "保留"
                GetActionName(Index + 15) = "保留"

                ' Names 106 to 129 run as 24 triples over offsets 480 to 551. Name n starts at 480
                ' + 3*(n - 106), so name 111 starts at 495 and its low and open fall into the next
                ' block. Offsets 552 to 559 are reserved.
                Index = i * 50 * 16 + 480
                ' Name 106 opens at 480 = 416 + 64, right after the ECU area; in pass 1 it is slot
                ' 1280. Name 110, for example, starts at 492.
                GetActionName(Index + 0) = Config_string_define_CN(106) & "高"
                GetActionName(Index + 1) = Config_string_define_CN(106) & "低"
                GetActionName(Index + 2) = Config_string_define_CN(106) & "开路"

                GetActionName(Index + 3) = Config_string_define_CN(107) & "高"
                GetActionName(Index + 4) = Config_string_define_CN(107) & "低"
                GetActionName(Index + 5) = Config_string_define_CN(107) & "开路"

                GetActionName(Index + 6) = Config_string_define_CN(108) & "高"
                GetActionName(Index + 7) = Config_string_define_CN(108) & "低"
                GetActionName(Index + 8) = Config_string_define_CN(108) & "开路"

                GetActionName(Index + 9) = Config_string_define_CN(109) & "高"
                GetActionName(Index + 10) = Config_string_define_CN(109) & "低"
                GetActionName(Index + 11) = Config_string_define_CN(109) & "开路"

                GetActionName(Index + 12) = Config_string_define_CN(110) & "高"
                GetActionName(Index + 13) = Config_string_define_CN(110) & "低"
                GetActionName(Index + 14) = Config_string_define_CN(110) & "开路"

                GetActionName(Index + 15) = Config_string_define_CN(111) & "高"

                Index = i * 50 * 16 + 496
                ' Name 111 started at 495, so its low and open labels are 496 and 497. Name 116
                ' will start at 510 and cross into the next block.
                GetActionName(Index + 0) = Config_string_define_CN(111) & "低"
                GetActionName(Index + 1) = Config_string_define_CN(111) & "开路"
                GetActionName(Index + 2) = Config_string_define_CN(112) & "高"
                GetActionName(Index + 3) = Config_string_define_CN(112) & "低"
                GetActionName(Index + 4) = Config_string_define_CN(112) & "开路"

                GetActionName(Index + 5) = Config_string_define_CN(113) & "高"
                GetActionName(Index + 6) = Config_string_define_CN(113) & "低"
                GetActionName(Index + 7) = Config_string_define_CN(113) & "开路"

                GetActionName(Index + 8) = Config_string_define_CN(114) & "高"
                GetActionName(Index + 9) = Config_string_define_CN(114) & "低"
                GetActionName(Index + 10) = Config_string_define_CN(114) & "开路"

                GetActionName(Index + 11) = Config_string_define_CN(115) & "高"
                GetActionName(Index + 12) = Config_string_define_CN(115) & "低"
                GetActionName(Index + 13) = Config_string_define_CN(115) & "开路"

                GetActionName(Index + 14) = Config_string_define_CN(116) & "高"
                GetActionName(Index + 15) = Config_string_define_CN(116) & "低"

                Index = i * 50 * 16 + 512
                ' Name 116's open label is at 512. Names 117 to 121 then end exactly on 527, so
                ' the next block starts on a fresh name.
                GetActionName(Index + 0) = Config_string_define_CN(116) & "开路"
                GetActionName(Index + 1) = Config_string_define_CN(117) & "高"
                GetActionName(Index + 2) = Config_string_define_CN(117) & "低"
                GetActionName(Index + 3) = Config_string_define_CN(117) & "开路"

                GetActionName(Index + 4) = Config_string_define_CN(118) & "高"
                GetActionName(Index + 5) = Config_string_define_CN(118) & "低"
                GetActionName(Index + 6) = Config_string_define_CN(118) & "开路"

                GetActionName(Index + 7) = Config_string_define_CN(119) & "高"
                GetActionName(Index + 8) = Config_string_define_CN(119) & "低"
                GetActionName(Index + 9) = Config_string_define_CN(119) & "开路"

                GetActionName(Index + 10) = Config_string_define_CN(120) & "高"
                GetActionName(Index + 11) = Config_string_define_CN(120) & "低"
                GetActionName(Index + 12) = Config_string_define_CN(120) & "开路"

                GetActionName(Index + 13) = Config_string_define_CN(121) & "高"
                GetActionName(Index + 14) = Config_string_define_CN(121) & "低"
                GetActionName(Index + 15) = Config_string_define_CN(121) & "开路"

                Index = i * 50 * 16 + 528
                ' Name 122 starts exactly at 528 = 480 + 3*16. This block ends with the high label
                ' of name 127 at 543.
                GetActionName(Index + 0) = Config_string_define_CN(122) & "高"
                GetActionName(Index + 1) = Config_string_define_CN(122) & "低"
                GetActionName(Index + 2) = Config_string_define_CN(122) & "开路"

                GetActionName(Index + 3) = Config_string_define_CN(123) & "高"
                GetActionName(Index + 4) = Config_string_define_CN(123) & "低"
                GetActionName(Index + 5) = Config_string_define_CN(123) & "开路"

                GetActionName(Index + 6) = Config_string_define_CN(124) & "高"
                GetActionName(Index + 7) = Config_string_define_CN(124) & "低"
                GetActionName(Index + 8) = Config_string_define_CN(124) & "开路"

                GetActionName(Index + 9) = Config_string_define_CN(125) & "高"
                GetActionName(Index + 10) = Config_string_define_CN(125) & "低"
                GetActionName(Index + 11) = Config_string_define_CN(125) & "开路"

                GetActionName(Index + 12) = Config_string_define_CN(126) & "高"
                GetActionName(Index + 13) = Config_string_define_CN(126) & "低"
                GetActionName(Index + 14) = Config_string_define_CN(126) & "开路"

                GetActionName(Index + 15) = Config_string_define_CN(127) & "高"

                Index = i * 50 * 16 + 544
                ' Name 127's low and open labels are at 544 and 545. Name 129, the last of this
                ' range, ends at 551.
                GetActionName(Index + 0) = Config_string_define_CN(127) & "低"
                GetActionName(Index + 1) = Config_string_define_CN(127) & "开路"
                GetActionName(Index + 2) = Config_string_define_CN(128) & "高"
                GetActionName(Index + 3) = Config_string_define_CN(128) & "低"
                GetActionName(Index + 4) = Config_string_define_CN(128) & "开路"

                GetActionName(Index + 5) = Config_string_define_CN(129) & "高"
                GetActionName(Index + 6) = Config_string_define_CN(129) & "低"
                GetActionName(Index + 7) = Config_string_define_CN(129) & "开路"

                ' Offsets 8 to 15 are slots 552 to 559, or 2952 to 2959 in pass 3. These reserved
                ' slots pad the block so that the next range starts at 560.
                GetActionName(Index + 8) = "保留"
                GetActionName(Index + 9) = "保留"
                GetActionName(Index + 10) = "保留"
                GetActionName(Index + 11) = "保留"
                GetActionName(Index + 12) = "保留"
                GetActionName(Index + 13) = "保留"
                GetActionName(Index + 14) = "保留"
                GetActionName(Index + 15) = "保留"

                ' Names 130 to 153 follow the same pattern from offset 560. Name n starts at 560 +
                ' 3*(n - 130), the last triple ends at 631, and 632 to 639 are reserved.
                Index = i * 50 * 16 + 560
                ' Name 130 opens at 560, which is slot 2160 in pass 2. Name 133, for example,
                ' starts at 569.
                GetActionName(Index + 0) = Config_string_define_CN(130) & "高"
                GetActionName(Index + 1) = Config_string_define_CN(130) & "低"
                GetActionName(Index + 2) = Config_string_define_CN(130) & "开路"

                GetActionName(Index + 3) = Config_string_define_CN(131) & "高"
                GetActionName(Index + 4) = Config_string_define_CN(131) & "低"
                GetActionName(Index + 5) = Config_string_define_CN(131) & "开路"

                GetActionName(Index + 6) = Config_string_define_CN(132) & "高"
                GetActionName(Index + 7) = Config_string_define_CN(132) & "低"
                GetActionName(Index + 8) = Config_string_define_CN(132) & "开路"

                GetActionName(Index + 9) = Config_string_define_CN(133) & "高"
                GetActionName(Index + 10) = Config_string_define_CN(133) & "低"
                GetActionName(Index + 11) = Config_string_define_CN(133) & "开路"

                GetActionName(Index + 12) = Config_string_define_CN(134) & "高"
                GetActionName(Index + 13) = Config_string_define_CN(134) & "低"
                GetActionName(Index + 14) = Config_string_define_CN(134) & "开路"

                GetActionName(Index + 15) = Config_string_define_CN(135) & "高"

                Index = i * 50 * 16 + 576
                ' Name 135 started at 575, so its low and open labels are 576 and 577. Name 140
                ' starts at 590, and its open label falls into 592.
                GetActionName(Index + 0) = Config_string_define_CN(135) & "低"
                GetActionName(Index + 1) = Config_string_define_CN(135) & "开路"

                GetActionName(Index + 2) = Config_string_define_CN(136) & "高"
                GetActionName(Index + 3) = Config_string_define_CN(136) & "低"
                GetActionName(Index + 4) = Config_string_define_CN(136) & "开路"

                GetActionName(Index + 5) = Config_string_define_CN(137) & "高"
                GetActionName(Index + 6) = Config_string_define_CN(137) & "低"
                GetActionName(Index + 7) = Config_string_define_CN(137) & "开路"

                GetActionName(Index + 8) = Config_string_define_CN(138) & "高"
                GetActionName(Index + 9) = Config_string_define_CN(138) & "低"
                GetActionName(Index + 10) = Config_string_define_CN(138) & "开路"

                GetActionName(Index + 11) = Config_string_define_CN(139) & "高"
                GetActionName(Index + 12) = Config_string_define_CN(139) & "低"
                GetActionName(Index + 13) = Config_string_define_CN(139) & "开路"

                GetActionName(Index + 14) = Config_string_define_CN(140) & "高"
                GetActionName(Index + 15) = Config_string_define_CN(140) & "低"

                Index = i * 50 * 16 + 592
                ' Name 140's open label is slot 592, or 1392 in pass 1. Names 141 to 145 then end
                ' exactly on 607.
                GetActionName(Index + 0) = Config_string_define_CN(140) & "开路"

                GetActionName(Index + 1) = Config_string_define_CN(141) & "高"
                GetActionName(Index + 2) = Config_string_define_CN(141) & "低"
                GetActionName(Index + 3) = Config_string_define_CN(141) & "开路"

                GetActionName(Index + 4) = Config_string_define_CN(142) & "高"
                GetActionName(Index + 5) = Config_string_define_CN(142) & "低"
                GetActionName(Index + 6) = Config_string_define_CN(142) & "开路"

                GetActionName(Index + 7) = Config_string_define_CN(143) & "高"
                GetActionName(Index + 8) = Config_string_define_CN(143) & "低"
                GetActionName(Index + 9) = Config_string_define_CN(143) & "开路"

                GetActionName(Index + 10) = Config_string_define_CN(144) & "高"
                GetActionName(Index + 11) = Config_string_define_CN(144) & "低"
                GetActionName(Index + 12) = Config_string_define_CN(144) & "开路"

                GetActionName(Index + 13) = Config_string_define_CN(145) & "高"
                GetActionName(Index + 14) = Config_string_define_CN(145) & "低"
                GetActionName(Index + 15) = Config_string_define_CN(145) & "开路"

                Index = i * 50 * 16 + 608
                ' Name 146 starts exactly at 608 = 560 + 3*16. Name 151's high label closes the
                ' block at 623.
                GetActionName(Index + 0) = Config_string_define_CN(146) & "高"
                GetActionName(Index + 1) = Config_string_define_CN(146) & "低"
                GetActionName(Index + 2) = Config_string_define_CN(146) & "开路"

                GetActionName(Index + 3) = Config_string_define_CN(147) & "高"
                GetActionName(Index + 4) = Config_string_define_CN(147) & "低"
                GetActionName(Index + 5) = Config_string_define_CN(147) & "开路"

                GetActionName(Index + 6) = Config_string_define_CN(148) & "高"
                GetActionName(Index + 7) = Config_string_define_CN(148) & "低"
                GetActionName(Index + 8) = Config_string_define_CN(148) & "开路"

                GetActionName(Index + 9) = Config_string_define_CN(149) & "高"
                GetActionName(Index + 10) = Config_string_define_CN(149) & "低"
                GetActionName(Index + 11) = Config_string_define_CN(149) & "开路"

                GetActionName(Index + 12) = Config_string_define_CN(150) & "高"
                GetActionName(Index + 13) = Config_string_define_CN(150) & "低"
                GetActionName(Index + 14) = Config_string_define_CN(150) & "开路"

                GetActionName(Index + 15) = Config_string_define_CN(151) & "高"

                Index = i * 50 * 16 + 624
                ' Name 151's low and open labels are at 624 and 625. Name 153, the last of its
                ' range, ends at 631.
                GetActionName(Index + 0) = Config_string_define_CN(151) & "低"
                GetActionName(Index + 1) = Config_string_define_CN(151) & "开路"

                GetActionName(Index + 2) = Config_string_define_CN(152) & "高"
                GetActionName(Index + 3) = Config_string_define_CN(152) & "低"
                GetActionName(Index + 4) = Config_string_define_CN(152) & "开路"

                GetActionName(Index + 5) = Config_string_define_CN(153) & "高"
                GetActionName(Index + 6) = Config_string_define_CN(153) & "低"
                GetActionName(Index + 7) = Config_string_define_CN(153) & "开路"

                GetActionName(Index + 8) = "保留"
                GetActionName(Index + 9) = "保留"
                GetActionName(Index + 10) = "保留"
                GetActionName(Index + 11) = "保留"
                GetActionName(Index + 12) = "保留"
                GetActionName(Index + 13) = "保留"
                GetActionName(Index + 14) = "保留"
                GetActionName(Index + 15) = "保留"
                ' Names 154 to 165 take triples from offset 640 to 675; name 159 starts at 655.
                Index = i * 50 * 16 + 640
                ' Name n, for n from 154 to 165, starts at 640 + 3*(n - 154). Name 157 therefore
                ' starts at 649, or 2249 in pass 2.
                GetActionName(Index + 0) = Config_string_define_CN(154) & "高"
                GetActionName(Index + 1) = Config_string_define_CN(154) & "低"
                GetActionName(Index + 2) = Config_string_define_CN(154) & "开路"

                GetActionName(Index + 3) = Config_string_define_CN(155) & "高"
                GetActionName(Index + 4) = Config_string_define_CN(155) & "低"
                GetActionName(Index + 5) = Config_string_define_CN(155) & "开路"

                GetActionName(Index + 6) = Config_string_define_CN(156) & "高"
                GetActionName(Index + 7) = Config_string_define_CN(156) & "低"
                GetActionName(Index + 8) = Config_string_define_CN(156) & "开路"

                GetActionName(Index + 9) = Config_string_define_CN(157) & "高"
                GetActionName(Index + 10) = Config_string_define_CN(157) & "低"
                GetActionName(Index + 11) = Config_string_define_CN(157) & "开路"

                GetActionName(Index + 12) = Config_string_define_CN(158) & "高"
                GetActionName(Index + 13) = Config_string_define_CN(158) & "低"
                GetActionName(Index + 14) = Config_string_define_CN(158) & "开路"

                GetActionName(Index + 15) = Config_string_define_CN(159) & "高"

                Index = i * 50 * 16 + 656
                ' Name 159's low and open labels are at 656 and 657. Name 164 starts at 670 and
                ' spills its open label into 672.
                GetActionName(Index + 0) = Config_string_define_CN(159) & "低"
                GetActionName(Index + 1) = Config_string_define_CN(159) & "开路"

                GetActionName(Index + 2) = Config_string_define_CN(160) & "高"
                GetActionName(Index + 3) = Config_string_define_CN(160) & "低"
                GetActionName(Index + 4) = Config_string_define_CN(160) & "开路"

                GetActionName(Index + 5) = Config_string_define_CN(161) & "高"
                GetActionName(Index + 6) = Config_string_define_CN(161) & "低"
                GetActionName(Index + 7) = Config_string_define_CN(161) & "开路"

                GetActionName(Index + 8) = Config_string_define_CN(162) & "高"
                GetActionName(Index + 9) = Config_string_define_CN(162) & "低"
                GetActionName(Index + 10) = Config_string_define_CN(162) & "开路"

                GetActionName(Index + 11) = Config_string_define_CN(163) & "高"
                GetActionName(Index + 12) = Config_string_define_CN(163) & "低"
                GetActionName(Index + 13) = Config_string_define_CN(163) & "开路"

                GetActionName(Index + 14) = Config_string_define_CN(164) & "高"
                GetActionName(Index + 15) = Config_string_define_CN(164) & "低"

                Index = i * 50 * 16 + 672
                ' Name 164's open label is at 672. Name 165 follows at 673 to 675, the last
                ' configured triple of this range.
                GetActionName(Index + 0) = Config_string_define_CN(164) & "开路"

                GetActionName(Index + 1) = Config_string_define_CN(165) & "高"
                GetActionName(Index + 2) = Config_string_define_CN(165) & "低"
                GetActionName(Index + 3) = Config_string_define_CN(165) & "开路"
                ' From offset 676, names 243 to 246 each take high, low and one reserved slot,
                ' ending at 687.
                GetActionName(Index + 4) = Config_string_define_CN(243) & "高"
                ' Name 243 takes 676 and 677, with 678 reserved. Name 244 starts at 679, name 245
                ' at 682 and name 246 at 685. In pass 1, add 800: name 246's low label is 1486.
                GetActionName(Index + 5) = Config_string_define_CN(243) & "低"
                GetActionName(Index + 6) = "保留"
                GetActionName(Index + 7) = Config_string_define_CN(244) & "高"
                GetActionName(Index + 8) = Config_string_define_CN(244) & "低"
                GetActionName(Index + 9) = "保留"
                GetActionName(Index + 10) = Config_string_define_CN(245) & "高"
                GetActionName(Index + 11) = Config_string_define_CN(245) & "低"
                GetActionName(Index + 12) = "保留"
                GetActionName(Index + 13) = Config_string_define_CN(246) & "高"
                GetActionName(Index + 14) = Config_string_define_CN(246) & "低"
                GetActionName(Index + 15) = "保留"

                ' 扩展模拟量
                Index = i * 50 * 16 + 688
                ' Names 203 to 242 fill offsets 688 to 727 one per slot with no suffix; 728 to 735
                ' are reserved.
                GetActionName(Index + 0) = Config_string_define_CN(203)
                ' Name n, for n from 203 to 242, goes to 688 + (n - 203). Name 210 is at 695, or
                ' 1495 in pass 1. No suffix is added, so a missing name leaves the slot Nothing.
                GetActionName(Index + 1) = Config_string_define_CN(204)
                GetActionName(Index + 2) = Config_string_define_CN(205)
                GetActionName(Index + 3) = Config_string_define_CN(206)
                GetActionName(Index + 4) = Config_string_define_CN(207)
                GetActionName(Index + 5) = Config_string_define_CN(208)
                GetActionName(Index + 6) = Config_string_define_CN(209)
                GetActionName(Index + 7) = Config_string_define_CN(210)
                GetActionName(Index + 8) = Config_string_define_CN(211)
                GetActionName(Index + 9) = Config_string_define_CN(212)
                GetActionName(Index + 10) = Config_string_define_CN(213)
                GetActionName(Index + 11) = Config_string_define_CN(214)
                GetActionName(Index + 12) = Config_string_define_CN(215)
                GetActionName(Index + 13) = Config_string_define_CN(216)
                GetActionName(Index + 14) = Config_string_define_CN(217)
                GetActionName(Index + 15) = Config_string_define_CN(218)

                Index = i * 50 * 16 + 704
                ' Name 219 opens this block at 704 and name 234 closes it at 719. In pass 3 those
                ' slots are 3104 and 3119.
                GetActionName(Index + 0) = Config_string_define_CN(219)
                GetActionName(Index + 1) = Config_string_define_CN(220)
                GetActionName(Index + 2) = Config_string_define_CN(221)
                GetActionName(Index + 3) = Config_string_define_CN(222)
                GetActionName(Index + 4) = Config_string_define_CN(223)
                GetActionName(Index + 5) = Config_string_define_CN(224)
                GetActionName(Index + 6) = Config_string_define_CN(225)
                GetActionName(Index + 7) = Config_string_define_CN(226)
                GetActionName(Index + 8) = Config_string_define_CN(227)
                GetActionName(Index + 9) = Config_string_define_CN(228)
                GetActionName(Index + 10) = Config_string_define_CN(229)
                GetActionName(Index + 11) = Config_string_define_CN(230)
                GetActionName(Index + 12) = Config_string_define_CN(231)
                GetActionName(Index + 13) = Config_string_define_CN(232)
                GetActionName(Index + 14) = Config_string_define_CN(233)
                GetActionName(Index + 15) = Config_string_define_CN(234)

                Index = i * 50 * 16 + 720
                ' Names 235 to 242 sit at 720 to 727. In pass 3 this block reaches 3135, and the
                ' block at 736 then ends the pass at 3151.
                GetActionName(Index + 0) = Config_string_define_CN(235)
                GetActionName(Index + 1) = Config_string_define_CN(236)
                GetActionName(Index + 2) = Config_string_define_CN(237)
                GetActionName(Index + 3) = Config_string_define_CN(238)
                GetActionName(Index + 4) = Config_string_define_CN(239)
                GetActionName(Index + 5) = Config_string_define_CN(240)
                GetActionName(Index + 6) = Config_string_define_CN(241)
                GetActionName(Index + 7) = Config_string_define_CN(242)
                GetActionName(Index + 8) = "保留"
                GetActionName(Index + 9) = "保留"
                GetActionName(Index + 10) = "保留"
                GetActionName(Index + 11) = "保留"
                GetActionName(Index + 12) = "保留"
                GetActionName(Index + 13) = "保留"
                GetActionName(Index + 14) = "保留"
                GetActionName(Index + 15) = "保留"

                '============ 开关量模拟输入

                Index = i * 50 * 16 + 736
                ' Names 169 to 174 are used whole at offsets 736 to 741. Names 175 and 176 follow
                ' as high/low/open triples at 742 to 747.
                GetActionName(Index + 0) = Config_string_define_CN(169)
                ' Name n, for n from 169 to 174, goes to 736 + (n - 169). Name 172 is at 739, or
                ' 1539 in pass 1. These six are copied whole, so only they can leave a slot
                ' Nothing in this block.
                GetActionName(Index + 1) = Config_string_define_CN(170)
                GetActionName(Index + 2) = Config_string_define_CN(171)
                GetActionName(Index + 3) = Config_string_define_CN(172)
                GetActionName(Index + 4) = Config_string_define_CN(173)
                GetActionName(Index + 5) = Config_string_define_CN(174)
                ' Names 175 and 176 switch to triples: name 175 at 742 to 744 and name 176 at 745
                ' to 747. In pass 3, name 176's open label is slot 3147.
                GetActionName(Index + 6) = Config_string_define_CN(175) & "高"
                GetActionName(Index + 7) = Config_string_define_CN(175) & "低"
                GetActionName(Index + 8) = Config_string_define_CN(175) & "开路"
                GetActionName(Index + 9) = Config_string_define_CN(176) & "高"
                GetActionName(Index + 10) = Config_string_define_CN(176) & "低"
                GetActionName(Index + 11) = Config_string_define_CN(176) & "开路"

                GetActionName(Index + 12) = Config_string_define_CN(182) & "高"
                GetActionName(Index + 13) = "保留"
                GetActionName(Index + 14) = "保留"
                GetActionName(Index + 15) = Config_string_define_CN(182) & "高"

            Next

            '''''' 扩展输入口的PLC ,目前HMI 版本没有

            Index = 3232
            ' Offset 3232 is 4*800 + 32, and the highest slot any pass writes is 3*800 + 751 =
            ' 3151, so these fixed labels never meet a loop slot. Six blocks fill 3232 to 3327.
            GetActionName(Index + 0) = " 输入口1指示"
            ' 3232 is 202 * 16, so the tail keeps the 16-slot block alignment. These slots are
            ' absolute and written once, after all four passes: slot 3237 holds the sixth input
            ' label and 3247 the sixteenth.
            GetActionName(Index + 1) = " 输入口2指示"
            GetActionName(Index + 2) = " 输入口3指示"
            GetActionName(Index + 3) = " 输入口4指示"
            GetActionName(Index + 4) = " 输入口5指示"
            GetActionName(Index + 5) = " 输入口6指示"
            GetActionName(Index + 6) = " 输入口7指示"
            GetActionName(Index + 7) = " 输入口8指示"
            GetActionName(Index + 8) = " 输入口9指示"
            GetActionName(Index + 9) = " 输入口10指示"
            GetActionName(Index + 10) = " 输入口11指示"
            GetActionName(Index + 11) = " 输入口12指示"
            GetActionName(Index + 12) = " 输入口13指示"
            GetActionName(Index + 13) = " 输入口14指示"
            GetActionName(Index + 14) = " 输入口15指示"
            GetActionName(Index + 15) = " 输入口16指示"

            ' Only the first two slots of this block carry input labels; the other 14 are
            ' reserved.
            Index = 3248
            ' Slots 3248 and 3249 continue the input numbering from the block above with inputs 17
            ' and 18. The remaining fourteen, 3250 to 3263, get numbered reserved text.
            GetActionName(Index + 0) = "输入口17指示"
            GetActionName(Index + 1) = "输入口18指示"
            GetActionName(Index + 2) = "保留2"
            GetActionName(Index + 3) = "保留3"
            GetActionName(Index + 4) = "保留4"
            GetActionName(Index + 5) = "保留5"
            GetActionName(Index + 6) = "保留6"
            GetActionName(Index + 7) = "保留7"
            GetActionName(Index + 8) = "保留8"
            GetActionName(Index + 9) = "保留9"
            GetActionName(Index + 10) = "保留10"
            GetActionName(Index + 11) = "保留11"
            GetActionName(Index + 12) = "保留12"
            GetActionName(Index + 13) = "保留13"
            GetActionName(Index + 14) = "保留14"
            GetActionName(Index + 15) = "保留15"

            Index = 3264
            ' Sixteen labels for the first extension fill 3264 to 3279. Input n of this set sits
            ' at 3263 + n, so input 10 is slot 3273.
            GetActionName(Index + 0) = " 输入口1指示扩展1"
            GetActionName(Index + 1) = " 输入口2指示扩展1"
            GetActionName(Index + 2) = " 输入口3指示扩展1"
            GetActionName(Index + 3) = " 输入口4指示扩展1"
            GetActionName(Index + 4) = " 输入口5指示扩展1"
            GetActionName(Index + 5) = " 输入口6指示扩展1"
            GetActionName(Index + 6) = " 输入口7指示扩展1"
            GetActionName(Index + 7) = " 输入口8指示扩展1"
            GetActionName(Index + 8) = " 输入口9指示扩展1"
            GetActionName(Index + 9) = " 输入口10指示扩展1"
            GetActionName(Index + 10) = " 输入口11指示扩展1"
            GetActionName(Index + 11) = " 输入口12指示扩展1"
            GetActionName(Index + 12) = " 输入口13指示扩展1"
            GetActionName(Index + 13) = " 输入口14指示扩展1"
            GetActionName(Index + 14) = " 输入口15指示扩展1"
            GetActionName(Index + 15) = " 输入口16指示扩展1"

            Index = 3280
            ' The second extension set fills 3280 to 3295, with input n at 3279 + n. Input 16
            ' therefore takes the last slot before the PLC labels.
            GetActionName(Index + 0) = "输入口1指示扩展2"
            GetActionName(Index + 1) = "输入口2指示扩展2"
            GetActionName(Index + 2) = "输入口3指示扩展2"
            GetActionName(Index + 3) = "输入口4指示扩展2"
            GetActionName(Index + 4) = "输入口5指示扩展2"
            GetActionName(Index + 5) = "输入口6指示扩展2"
            GetActionName(Index + 6) = "输入口7指示扩展2"
            GetActionName(Index + 7) = "输入口8指示扩展2"
            GetActionName(Index + 8) = "输入口9指示扩展2"
            GetActionName(Index + 9) = "输入口10指示扩展2"
            GetActionName(Index + 10) = "输入口11指示扩展2"
            GetActionName(Index + 11) = "输入口12指示扩展2"
            GetActionName(Index + 12) = "输入口13指示扩展2"
            GetActionName(Index + 13) = "输入口14指示扩展2"
            GetActionName(Index + 14) = "输入口15指示扩展2"
            GetActionName(Index + 15) = "输入口16指示扩展2"

            '''''' 扩展输入口的PLC 

            Index = 3296
            ' PLC inputs 1 to 16 fill 3296 to 3311, with input n at 3295 + n. The next block
            ' continues the count at 17 in slot 3312.
            GetActionName(Index + 0) = "PLC输入口1指示"
            GetActionName(Index + 1) = "PLC输入口2指示"
            GetActionName(Index + 2) = "PLC输入口3指示"
            GetActionName(Index + 3) = "PLC输入口4指示"
            GetActionName(Index + 4) = "PLC输入口5指示"
            GetActionName(Index + 5) = "PLC输入口6指示"
            GetActionName(Index + 6) = "PLC输入口7指示"
            GetActionName(Index + 7) = "PLC输入口8指示"
            GetActionName(Index + 8) = "PLC输入口9指示"
            GetActionName(Index + 9) = "PLC输入口10指示"
            GetActionName(Index + 10) = "PLC输入口11指示"
            GetActionName(Index + 11) = "PLC输入口12指示"
            GetActionName(Index + 12) = "PLC输入口13指示"
            GetActionName(Index + 13) = "PLC输入口14指示"
            GetActionName(Index + 14) = "PLC输入口15指示"
            GetActionName(Index + 15) = "PLC输入口16指示"

            ' Four PLC input labels, then reserved slots up to 3327, the last slot this method
            ' assigns; 3328 to 3343 stay Nothing.
            Index = 3312
            ' PLC inputs 17 to 20 sit at 3312 to 3315. PLC input n is therefore at 3295 + n across
            ' both blocks, and input 20 is slot 3315.
            GetActionName(Index + 0) = " PLC输入口17指示"
            GetActionName(Index + 1) = " PLC输入口18指示"
            GetActionName(Index + 2) = " PLC输入口19指示"
            GetActionName(Index + 3) = " PLC输入口20指示"
            GetActionName(Index + 4) = " 保留4"
            GetActionName(Index + 5) = " 保留5"
            GetActionName(Index + 6) = " 保留6"
            GetActionName(Index + 7) = " 保留7"
            GetActionName(Index + 8) = " 保留8"
            GetActionName(Index + 9) = " 保留9"
            GetActionName(Index + 10) = " 保留10"
            GetActionName(Index + 11) = " 保留11"
            GetActionName(Index + 12) = " 保留12"
            GetActionName(Index + 13) = " 保留13"
            GetActionName(Index + 14) = " 保留14"
            GetActionName(Index + 15) = " 保留15"

        ElseIf InitValue(1) = 1 Then
            ' English labels go into the same slots as the Chinese ones, so a slot number means
            ' the same alarm in either language. A slot added or moved in one branch has to be
            ' matched in the other.
            Index = 0
            ' The English branch writes the same offsets in the same order as the Chinese branch,
            ' so its lines can be compared pairwise. Offset 15 is the fifth write in both, and
            ' offset 7 is written after 10 in both.
            GetActionName(Index) = "Common Alarm"
            GetActionName(Index + 1) = "Common Shutdown"
            GetActionName(Index + 3) = "Common Warn"
            GetActionName(Index + 5) = "Gearbox Forward"
            GetActionName(Index + 6) = "Gearbox Reverse"
            GetActionName(Index + 15) = "Instrument Mode"
            GetActionName(Index + 8) = "Local Mode"
            GetActionName(Index + 9) = "Remote Mode"
            GetActionName(Index + 11) = "Override Mode"
            GetActionName(Index + 10) = "Auto Mode"
            GetActionName(Index + 7) = "Gearbox Empty"
            ' Offsets 13 and 14 receive the same strings as in the Chinese branch. These two slots
            ' read the same in either language, and a change to either label has to be made in
            ' both branches.
            GetActionName(Index + 13) = "电源状态"
            GetActionName(Index + 14) = "发电机组正常运行状态"
            Index = 16
            ' All ten slots from 22 to 31 get the same plain reserved text, while the Chinese
            ' branch gives each one a numbered reserved text. A reader looking for a particular
            ' reserved number finds none in this language.
            GetActionName(Index + 6) = "Reserve"
            GetActionName(Index + 7) = "Reserve"
            GetActionName(Index + 8) = "Reserve"
            GetActionName(Index + 9) = "Reserve"
            GetActionName(Index + 10) = "Reserve"
            GetActionName(Index + 11) = "Reserve"
            GetActionName(Index + 12) = "Reserve"
            GetActionName(Index + 13) = "Reserve"
            GetActionName(Index + 14) = "Reserve"
            GetActionName(Index + 15) = "Reserve"
            Index = 32
            ' Pass 0 of the loop below writes slots 32 to 47 again. Slot 34, for example, gets the
            ' reserved text here and then the loss-of-speed label from the loop, which is what
            ' remains.
            GetActionName(Index + 0) = "Emergency Stop"
            GetActionName(Index + 1) = "Over Speed"
            GetActionName(Index + 2) = "Reserve"
            GetActionName(Index + 3) = "Loss of Speed "
            GetActionName(Index + 4) = "Exhaust Baffle Failure"
            GetActionName(Index + 5) = "Gearbox Press. Low"
            GetActionName(Index + 6) = "Blinds Fault Shut."
            GetActionName(Index + 7) = "Reserve"
            GetActionName(Index + 8) = "Reserve"
            GetActionName(Index + 9) = "Reserve"
            GetActionName(Index + 10) = "Remote Em. Stop"
            GetActionName(Index + 11) = "ECU Shutdown"
            GetActionName(Index + 12) = "ECU Comm. Shutdown"
            GetActionName(Index + 13) = "Water Temp.High In."
            GetActionName(Index + 14) = "Oil Press. Low In."
            GetActionName(Index + 15) = "Reserve"

            Index = 64
            ' These sixteen strings are the ones the Chinese branch writes at 64 to 79. Pass 0
            ' then replaces all of them with the English break-line labels of the loop block at
            ' 64. None of these strings is left in the table when the method returns.
            GetActionName(Index + 0) = "安保紧急停机"
            GetActionName(Index + 1) = "安保输入口1停机"
            GetActionName(Index + 2) = "安保输入口2停机"
            GetActionName(Index + 3) = "安保输入口3停机"
            GetActionName(Index + 4) = "安保输入口4停机"
            GetActionName(Index + 5) = "安保输入口5停机"
            GetActionName(Index + 6) = "安保超速停机"
            GetActionName(Index + 7) = "保留8"
            GetActionName(Index + 8) = "保留9"
            GetActionName(Index + 9) = "保留10"
            GetActionName(Index + 10) = "保留11"
            GetActionName(Index + 11) = "保留12"
            GetActionName(Index + 12) = "保留13"
            GetActionName(Index + 13) = "保留14"
            GetActionName(Index + 14) = "保留15"
            GetActionName(Index + 15) = "保留16"

            ' Same four passes and 800-slot stride as the Chinese loop, with the same skipped
            ' offsets and the same triple layouts.
            For i = 0 To 3 '所有外部模块初始化

                ' Pass 2 computes 1600 + 32 = 1632, so these sixteen labels occupy 1632 to 1647.
                ' The loop makes no other change to them between passes.
                Index = i * 50 * 16 + 32
                GetActionName(Index + 0) = "Emergency Stop"
                GetActionName(Index + 1) = "Over Speed"
                GetActionName(Index + 2) = "Loss of Speed "
                GetActionName(Index + 3) = "Remote Em. Stop"
                GetActionName(Index + 4) = "ECU Shutdown"
                GetActionName(Index + 5) = "ECU Comm. Shutdown"
                GetActionName(Index + 6) = "Water Temp.High In."
                GetActionName(Index + 7) = "Oil Press. Low In."
                GetActionName(Index + 8) = "Charge Alt Fail"
                GetActionName(Index + 9) = "Failed To Start"
                GetActionName(Index + 10) = "Failed To stop"
                GetActionName(Index + 11) = "Power1 Over Volt."
                GetActionName(Index + 12) = "Power2 Over Volt."
                GetActionName(Index + 13) = "Power1 Under Volt."
                GetActionName(Index + 14) = "Power2 Under Volt."
                GetActionName(Index + 15) = "Power Failure"

                Index = i * 50 * 16 + 48
                ' The module communication labels sit at 48 to 63 in pass 0 and at 2448 to 2463 in
                ' pass 3. Offsets 14 and 15 are reserved text.
                GetActionName(Index + 0) = "RPU560B Comm Failure "
                GetActionName(Index + 1) = "DIN16A 1 Comm Fail."
                GetActionName(Index + 2) = "DIN16A 2 Comm Fail."
                GetActionName(Index + 3) = "DOUT16B 1 Comm Fail."
                GetActionName(Index + 4) = "DOUT16B 2 Comm Fail."
                GetActionName(Index + 5) = "AIN8 1 Comm Fail."
                GetActionName(Index + 6) = "AIN8 2 Comm Fail."
                GetActionName(Index + 7) = "AIN8 3 Comm Fail."
                GetActionName(Index + 8) = "AIN8 4 Comm Fail."
                GetActionName(Index + 9) = "HMP300 Comm Fail."
                GetActionName(Index + 10) = "AIN23 1 Comm Fail."
                GetActionName(Index + 11) = "AIN23 2 Comm Fail."
                GetActionName(Index + 12) = "MIO14 Comm Fail."
                GetActionName(Index + 13) = "AIN16M01 Comm Fail."
                GetActionName(Index + 14) = "Reserve"
                GetActionName(Index + 15) = "Reserve"

                Index = i * 50 * 16 + 64
                ' Offsets 7 to 11 read names 250 to 254 from Config_string_define_US. The suffix
                ' starts with a space, so a name that is Nothing gives a label beginning with that
                ' space. In pass 1, name 253 is slot 874.
                GetActionName(Index + 0) = "Input 1 BW Warn"
                GetActionName(Index + 1) = "Input 2 BW Warn"
                GetActionName(Index + 2) = "Input 3 BW Warn"
                GetActionName(Index + 3) = "Input 4 BW Warn"
                GetActionName(Index + 4) = "Input 5 BW Warn"
                GetActionName(Index + 5) = "Input 6 BW Warn"
                GetActionName(Index + 6) = "Speed BW Warn"
                GetActionName(Index + 7) = Config_string_define_US(250) & " BW"
                GetActionName(Index + 8) = Config_string_define_US(251) & " BW"
                GetActionName(Index + 9) = Config_string_define_US(252) & " BW"
                GetActionName(Index + 10) = Config_string_define_US(253) & " BW"
                GetActionName(Index + 11) = Config_string_define_US(254) & " BW"
                GetActionName(Index + 12) = "Fuel BW Warn (RPU)"
                GetActionName(Index + 13) = "Stop BW Warn (RPU)"
                GetActionName(Index + 14) = "Speed BW Warn (RPU)"
                GetActionName(Index + 15) = "E.M Stop BW (RPU)"

                Index = i * 50 * 16 + 80
                ' The order matches the Chinese block: name 255's triple at 80 to 82, name 256's
                ' at 83 to 85, the shutdown pairs at 86 to 89, and names 250 to 254 at 90 to 94.
                ' Config_string_define_US therefore has to reach index 256 as well, or the read of
                ' 256 at slot 83 of pass 0 throws.
                GetActionName(Index + 0) = Config_string_define_US(255) & " High"
                GetActionName(Index + 1) = Config_string_define_US(255) & " Low"
                GetActionName(Index + 2) = Config_string_define_US(255) & " Open"
                GetActionName(Index + 3) = Config_string_define_US(256) & " High"
                GetActionName(Index + 4) = Config_string_define_US(256) & " Low"
                GetActionName(Index + 5) = Config_string_define_US(256) & " Open"
                GetActionName(Index + 6) = Config_string_define_US(255) & " High Shutdown"
                GetActionName(Index + 7) = Config_string_define_US(255) & " Low Shutdown"
                GetActionName(Index + 8) = Config_string_define_US(256) & " High Shutdown"
                GetActionName(Index + 9) = Config_string_define_US(256) & " Low Shutdown"
                GetActionName(Index + 10) = Config_string_define_US(250) & " Shutdown"
                GetActionName(Index + 11) = Config_string_define_US(251) & " Shutdown"
                GetActionName(Index + 12) = Config_string_define_US(252) & " Shutdown"
                GetActionName(Index + 13) = Config_string_define_US(253) & " Shutdown"
                GetActionName(Index + 14) = Config_string_define_US(254) & " Shutdown"
                GetActionName(Index + 15) = "Reserve"

                Index = i * 50 * 16 + 96
                ' This block has fixed text only; pass 3 places it at 2496 to 2511. Its sixteen
                ' slots do not depend on Config_string_define_US.
                GetActionName(Index + 0) = "E.M Stop (RPU)"
                GetActionName(Index + 1) = "Over Speed (RPU)"
                GetActionName(Index + 2) = "Over Speed Warn (RPU)"
                GetActionName(Index + 3) = "Reserve"
                GetActionName(Index + 4) = "Reserve"
                GetActionName(Index + 5) = "Reserve"
                GetActionName(Index + 6) = "U Disk Not Enough"
                GetActionName(Index + 7) = "Pre-lubrication Fault"
                GetActionName(Index + 8) = "Ecu Warn"
                GetActionName(Index + 9) = "Gearbox Misalignment"
                GetActionName(Index + 10) = "Gearbox Oil Press.Low"
                GetActionName(Index + 11) = "Gearbox Work Press.Low"
                GetActionName(Index + 12) = "Exhaust Affle Open Falt"
                GetActionName(Index + 13) = "Exhaust Affle Close Falt"
                GetActionName(Index + 14) = "Window-Blinds Open Falt"
                GetActionName(Index + 15) = "Window-Blinds Close Falt"

                Index = i * 50 * 16 + 112
                ' Trip labels sit at offsets 0 to 6, 8 and 10, with reserved text between them, as
                ' in the Chinese layout. Slot 122 holds the reverse-power trip in pass 0, and slot
                ' 922 in pass 1.
                GetActionName(Index + 0) = "Over Volt. Trip"
                GetActionName(Index + 1) = "Under Volt. Trip"
                GetActionName(Index + 2) = "Loss of Phase Trip"
                GetActionName(Index + 3) = "Reverse Phase Trip"
                GetActionName(Index + 4) = "Over Freq. Trip"
                GetActionName(Index + 5) = "Under Freq. Trip "
                GetActionName(Index + 6) = "Over Current Trip"
                GetActionName(Index + 7) = "Reserved"
                GetActionName(Index + 8) = "Over Power Trip"
                GetActionName(Index + 9) = "Reserved"
                GetActionName(Index + 10) = "Reverse Power Trip"
                GetActionName(Index + 11) = "Reserved"
                GetActionName(Index + 12) = "Reserved"
                GetActionName(Index + 13) = "Reserved"
                GetActionName(Index + 14) = "Reserved"
                GetActionName(Index + 15) = "Reserved"

                Index = i * 50 * 16 + 128
                ' Warnings sit at offsets 0, 1, 4, 5, 7, 9, 11 and 12. The pre-alarm at offset 12
                ' is slot 140 in pass 0, and the reverse-power warning at offset 11 is slot 139.
                GetActionName(Index + 0) = "Over Volt. Warn"
                GetActionName(Index + 1) = "Under Volt. Warn"
                GetActionName(Index + 2) = "Reserved"
                GetActionName(Index + 3) = "Reserved"
                GetActionName(Index + 4) = "Over Freq. Warn"
                GetActionName(Index + 5) = "Under Freq. Warn"
                GetActionName(Index + 6) = "Reserved"
                GetActionName(Index + 7) = "Over Current Warn"
                GetActionName(Index + 8) = "Reserved"
                GetActionName(Index + 9) = "Over Power Warn"
                GetActionName(Index + 10) = "Reserved"
                GetActionName(Index + 11) = "Reverse Power Warn"
                GetActionName(Index + 12) = "Over Current Pre-Alarm"
                GetActionName(Index + 13) = "Reserved"
                GetActionName(Index + 14) = "Reserved"
                GetActionName(Index + 15) = "Reserved"

                '模拟开关量传感器
                Index = i * 50 * 16 + 192
                ' Same triple layout as the Chinese block: names 32 to 41 give offsets 192 to 221,
                ' with 222 and 223 reserved.
                GetActionName(Index + 0) = Config_string_define_US(32) & "High"
                ' Name 33's triple starts at 195 = 192 + 3, which is 1795 to 1797 in pass 2. Name
                ' 32 takes the three slots before it, 192 to 194.
                GetActionName(Index + 1) = Config_string_define_US(32) & "Low"
                GetActionName(Index + 2) = Config_string_define_US(32) & "Open"
                GetActionName(Index + 3) = Config_string_define_US(33) & "High"
                GetActionName(Index + 4) = Config_string_define_US(33) & "Low"
                GetActionName(Index + 5) = Config_string_define_US(33) & "Open"
                GetActionName(Index + 6) = Config_string_define_US(34) & "High"
                GetActionName(Index + 7) = Config_string_define_US(34) & "Low"
                GetActionName(Index + 8) = Config_string_define_US(34) & "Open"
                GetActionName(Index + 9) = Config_string_define_US(35) & "High"
                GetActionName(Index + 10) = Config_string_define_US(35) & "Low"
                GetActionName(Index + 11) = Config_string_define_US(35) & "Open"

                GetActionName(Index + 12) = Config_string_define_US(36) & "High"
                GetActionName(Index + 13) = Config_string_define_US(36) & "Low"
                GetActionName(Index + 14) = Config_string_define_US(36) & "Open"
                GetActionName(Index + 15) = Config_string_define_US(37) & "High"

                ' Continues the triples from the block above, so both blocks shift together if a
                ' sensor is added or removed.
                Index = i * 50 * 16 + 208
                ' Name 37's low and open labels are at 208 and 209 in pass 0, and at 1008 and 1009
                ' in pass 1. Its high label was the last slot of the previous block.
                GetActionName(Index + 0) = Config_string_define_US(37) & "Low"
                GetActionName(Index + 1) = Config_string_define_US(37) & "Open"

                ' Names 38 to 41 stay inside this block: name 38 at 210, 39 at 213, 40 at 216 and
                ' 41 at 219. Only name 37 straddles the boundary.
                GetActionName(Index + 2) = Config_string_define_US(38) & "High"
                GetActionName(Index + 3) = Config_string_define_US(38) & "Low"
                GetActionName(Index + 4) = Config_string_define_US(38) & "Open"

                GetActionName(Index + 5) = Config_string_define_US(39) & "High"
                GetActionName(Index + 6) = Config_string_define_US(39) & "Low"
                GetActionName(Index + 7) = Config_string_define_US(39) & "Open"

                GetActionName(Index + 8) = Config_string_define_US(40) & "High"
                GetActionName(Index + 9) = Config_string_define_US(40) & "Low"
                GetActionName(Index + 10) = Config_string_define_US(40) & "Open"

                GetActionName(Index + 11) = Config_string_define_US(41) & "High"
                GetActionName(Index + 12) = Config_string_define_US(41) & "Low"
                GetActionName(Index + 13) = Config_string_define_US(41) & "Open"
                ' Slots 222 and 223 are reserved. The output names therefore start at 224, the
                ' first slot of the next block.
                GetActionName(Index + 14) = "Reserved"
                GetActionName(Index + 15) = "Reserved"

                ' 开关量输出
                Index = i * 50 * 16 + 224
                ' Names 0 to 17 are used whole at offsets 224 to 241, matching the Chinese branch
                ' slot for slot.
                GetActionName(Index + 0) = Config_string_define_US(0)
                ' Name k sits at 224 + k: name 5 at 229 in pass 0 and at 2629 in pass 3. Nothing
                ' is appended here, so a name that is Nothing is stored as Nothing.
                GetActionName(Index + 1) = Config_string_define_US(1)
                GetActionName(Index + 2) = Config_string_define_US(2)
                GetActionName(Index + 3) = Config_string_define_US(3)
                GetActionName(Index + 4) = Config_string_define_US(4)
                GetActionName(Index + 5) = Config_string_define_US(5)
                GetActionName(Index + 6) = Config_string_define_US(6)
                GetActionName(Index + 7) = Config_string_define_US(7)
                GetActionName(Index + 8) = Config_string_define_US(8)
                GetActionName(Index + 9) = Config_string_define_US(9)
                GetActionName(Index + 10) = Config_string_define_US(10)
                GetActionName(Index + 11) = Config_string_define_US(11)
                GetActionName(Index + 12) = Config_string_define_US(12)
                GetActionName(Index + 13) = Config_string_define_US(13)
                GetActionName(Index + 14) = Config_string_define_US(14)
                GetActionName(Index + 15) = Config_string_define_US(15)

                ' Names 247 to 249 take high, low and a reserved slot each from offset 247, ending
                ' at 255.
                Index = i * 50 * 16 + 240
                ' Names 16 and 17 sit at 240 and 241. The five reserved slots after them, 242 to
                ' 246, separate the outputs from names 247 to 249.
                GetActionName(Index + 0) = Config_string_define_US(16)
                GetActionName(Index + 1) = Config_string_define_US(17)
                GetActionName(Index + 2) = "Reserved"
                GetActionName(Index + 3) = "Reserved"
                GetActionName(Index + 4) = "Reserved"
                GetActionName(Index + 5) = "Reserved"
                GetActionName(Index + 6) = "Reserved"

                ' Name 247 takes 247 and 248, with 249 reserved. In pass 2 the same labels are
                ' 1847 and 1848.
                GetActionName(Index + 7) = Config_string_define_US(247) & "High"
                GetActionName(Index + 8) = Config_string_define_US(247) & "Low"
                GetActionName(Index + 9) = "Reserved"

                GetActionName(Index + 10) = Config_string_define_US(248) & "High"
                GetActionName(Index + 11) = Config_string_define_US(248) & "Low"
                GetActionName(Index + 12) = "Reserved"

                GetActionName(Index + 13) = Config_string_define_US(249) & "High"
                GetActionName(Index + 14) = Config_string_define_US(249) & "Low"

                GetActionName(Index + 15) = "Reserved"

                ' Name n starts at 256 + 3*(n - 74) here as in the Chinese branch; name 79 starts
                ' at 271.
                Index = i * 50 * 16 + 256
                ' Name 74 opens at 256. In pass 1 its triple is 1056 to 1058, and name 75 follows
                ' at 1059.
                GetActionName(Index + 0) = Config_string_define_US(74) & "High"
                GetActionName(Index + 1) = Config_string_define_US(74) & "Low"
                GetActionName(Index + 2) = Config_string_define_US(74) & "Open"
                GetActionName(Index + 3) = Config_string_define_US(75) & "High"
                GetActionName(Index + 4) = Config_string_define_US(75) & "Low"
                GetActionName(Index + 5) = Config_string_define_US(75) & "Open"
                GetActionName(Index + 6) = Config_string_define_US(76) & "High"
                GetActionName(Index + 7) = Config_string_define_US(76) & "Low"
                GetActionName(Index + 8) = Config_string_define_US(76) & "Open"
                GetActionName(Index + 9) = Config_string_define_US(77) & "High"
                GetActionName(Index + 10) = Config_string_define_US(77) & "Low"
                GetActionName(Index + 11) = Config_string_define_US(77) & "Open"
                GetActionName(Index + 12) = Config_string_define_US(78) & "High"
                GetActionName(Index + 13) = Config_string_define_US(78) & "Low"
                GetActionName(Index + 14) = Config_string_define_US(78) & "Open"
                GetActionName(Index + 15) = Config_string_define_US(79) & "High"

                Index = i * 50 * 16 + 272
                ' Name 79's low and open labels are at 272 and 273 in pass 0, and at 2672 and 2673
                ' in pass 3. Name 80 then starts at 274.
                GetActionName(Index + 0) = Config_string_define_US(79) & "Low"
                GetActionName(Index + 1) = Config_string_define_US(79) & "Open"
                GetActionName(Index + 2) = Config_string_define_US(80) & "High"
                GetActionName(Index + 3) = Config_string_define_US(80) & "Low"
                GetActionName(Index + 4) = Config_string_define_US(80) & "Open"
                GetActionName(Index + 5) = Config_string_define_US(81) & "High"
                GetActionName(Index + 6) = Config_string_define_US(81) & "Low"
                GetActionName(Index + 7) = Config_string_define_US(81) & "Open"
                GetActionName(Index + 8) = Config_string_define_US(82) & "High"
                GetActionName(Index + 9) = Config_string_define_US(82) & "Low"
                GetActionName(Index + 10) = Config_string_define_US(82) & "Open"
                GetActionName(Index + 11) = Config_string_define_US(83) & "High"
                GetActionName(Index + 12) = Config_string_define_US(83) & "Low"
                GetActionName(Index + 13) = Config_string_define_US(83) & "Open"
                GetActionName(Index + 14) = Config_string_define_US(84) & "High"
                GetActionName(Index + 15) = Config_string_define_US(84) & "Low"

                Index = i * 50 * 16 + 288
                ' Name 84's open label is at 288. Name 89 ends at 303, so the next block starts on
                ' a fresh name.
                GetActionName(Index + 0) = Config_string_define_US(84) & "Open"
                GetActionName(Index + 1) = Config_string_define_US(85) & "High"
                GetActionName(Index + 2) = Config_string_define_US(85) & "Low"
                GetActionName(Index + 3) = Config_string_define_US(85) & "Open"
                GetActionName(Index + 4) = Config_string_define_US(86) & "High"
                GetActionName(Index + 5) = Config_string_define_US(86) & "Low"
                GetActionName(Index + 6) = Config_string_define_US(86) & "Open"
                GetActionName(Index + 7) = Config_string_define_US(87) & "High"
                GetActionName(Index + 8) = Config_string_define_US(87) & "Low"
                GetActionName(Index + 9) = Config_string_define_US(87) & "Open"
                GetActionName(Index + 10) = Config_string_define_US(88) & "High"
                GetActionName(Index + 11) = Config_string_define_US(88) & "Low"
                GetActionName(Index + 12) = Config_string_define_US(88) & "Open"
                GetActionName(Index + 13) = Config_string_define_US(89) & "High"
                GetActionName(Index + 14) = Config_string_define_US(89) & "Low"
                GetActionName(Index + 15) = Config_string_define_US(89) & "Open"

                Index = i * 50 * 16 + 304
                ' Name 90 starts at 304 = 256 + 3*16, which is 1904 in pass 2. Name 95's high
                ' label ends this block at 319.
                GetActionName(Index + 0) = Config_string_define_US(90) & "High"
                GetActionName(Index + 1) = Config_string_define_US(90) & "Low"
                GetActionName(Index + 2) = Config_string_define_US(90) & "Open"
                GetActionName(Index + 3) = Config_string_define_US(91) & "High"
                GetActionName(Index + 4) = Config_string_define_US(91) & "Low"
                GetActionName(Index + 5) = Config_string_define_US(91) & "Open"
                GetActionName(Index + 6) = Config_string_define_US(92) & "High"
                GetActionName(Index + 7) = Config_string_define_US(92) & "Low"
                GetActionName(Index + 8) = Config_string_define_US(92) & "Open"
                GetActionName(Index + 9) = Config_string_define_US(93) & "High"
                GetActionName(Index + 10) = Config_string_define_US(93) & "Low"
                GetActionName(Index + 11) = Config_string_define_US(93) & "Open"
                GetActionName(Index + 12) = Config_string_define_US(94) & "High"
                GetActionName(Index + 13) = Config_string_define_US(94) & "Low"
                GetActionName(Index + 14) = Config_string_define_US(94) & "Open"
                GetActionName(Index + 15) = Config_string_define_US(95) & "High"

                Index = i * 50 * 16 + 320
                ' Name 95's low and open labels are at 320 and 321. Name 100 starts at 334, and
                ' its open label spills to 336.
                GetActionName(Index + 0) = Config_string_define_US(95) & "Low"
                GetActionName(Index + 1) = Config_string_define_US(95) & "Open"
                GetActionName(Index + 2) = Config_string_define_US(96) & "High"
                GetActionName(Index + 3) = Config_string_define_US(96) & "Low"
                GetActionName(Index + 4) = Config_string_define_US(96) & "Open"
                GetActionName(Index + 5) = Config_string_define_US(97) & "High"
                GetActionName(Index + 6) = Config_string_define_US(97) & "Low"
                GetActionName(Index + 7) = Config_string_define_US(97) & "Open"
                GetActionName(Index + 8) = Config_string_define_US(98) & "High"
                GetActionName(Index + 9) = Config_string_define_US(98) & "Low"
                GetActionName(Index + 10) = Config_string_define_US(98) & "Open"
                GetActionName(Index + 11) = Config_string_define_US(99) & "High"
                GetActionName(Index + 12) = Config_string_define_US(99) & "Low"
                GetActionName(Index + 13) = Config_string_define_US(99) & "Open"
                GetActionName(Index + 14) = Config_string_define_US(100) & "High"
                GetActionName(Index + 15) = Config_string_define_US(100) & "Low"

                Index = i * 50 * 16 + 336
                ' Names 101 to 105 end at 351, or 1151 in pass 1. That is the last slot of the
                ' triples for names 74 to 105.
                GetActionName(Index + 0) = Config_string_define_US(100) & "Open"
                GetActionName(Index + 1) = Config_string_define_US(101) & "High"
                GetActionName(Index + 2) = Config_string_define_US(101) & "Low"
                GetActionName(Index + 3) = Config_string_define_US(101) & "Open"
                GetActionName(Index + 4) = Config_string_define_US(102) & "High"
                GetActionName(Index + 5) = Config_string_define_US(102) & "Low"
                GetActionName(Index + 6) = Config_string_define_US(102) & "Open"
                GetActionName(Index + 7) = Config_string_define_US(103) & "High"
                GetActionName(Index + 8) = Config_string_define_US(103) & "Low"
                GetActionName(Index + 9) = Config_string_define_US(103) & "Open"
                GetActionName(Index + 10) = Config_string_define_US(104) & "High"
                GetActionName(Index + 11) = Config_string_define_US(104) & "Low"
                GetActionName(Index + 12) = Config_string_define_US(104) & "Open"
                GetActionName(Index + 13) = Config_string_define_US(105) & "High"
                GetActionName(Index + 14) = Config_string_define_US(105) & "Low"
                GetActionName(Index + 15) = Config_string_define_US(105) & "Open"

                ' Names 42 to 73 fill offsets 352 to 383 one per slot; 384 to 415 are skipped.
                Index = i * 50 * 16 + 352
                ' Name n sits at 352 + (n - 42). Name 45 is at 355, or 2755 in pass 3.
                GetActionName(Index + 0) = Config_string_define_US(42)
                GetActionName(Index + 1) = Config_string_define_US(43)
                GetActionName(Index + 2) = Config_string_define_US(44)
                GetActionName(Index + 3) = Config_string_define_US(45)
                GetActionName(Index + 4) = Config_string_define_US(46)
                GetActionName(Index + 5) = Config_string_define_US(47)
                GetActionName(Index + 6) = Config_string_define_US(48)
                GetActionName(Index + 7) = Config_string_define_US(49)
                GetActionName(Index + 8) = Config_string_define_US(50)
                GetActionName(Index + 9) = Config_string_define_US(51)
                GetActionName(Index + 10) = Config_string_define_US(52)
                GetActionName(Index + 11) = Config_string_define_US(53)
                GetActionName(Index + 12) = Config_string_define_US(54)
                GetActionName(Index + 13) = Config_string_define_US(55)
                GetActionName(Index + 14) = Config_string_define_US(56)
                GetActionName(Index + 15) = Config_string_define_US(57)
                Index = i * 50 * 16 + 368
                ' The rule continues from name 58 at 368 to name 73 at 383. The loop then jumps to
                ' 416 for the ECU sensors.
                GetActionName(Index + 0) = Config_string_define_US(58)
                GetActionName(Index + 1) = Config_string_define_US(59)
                GetActionName(Index + 2) = Config_string_define_US(60)
                GetActionName(Index + 3) = Config_string_define_US(61)
                GetActionName(Index + 4) = Config_string_define_US(62)
                GetActionName(Index + 5) = Config_string_define_US(63)
                GetActionName(Index + 6) = Config_string_define_US(64)
                GetActionName(Index + 7) = Config_string_define_US(65)
                GetActionName(Index + 8) = Config_string_define_US(66)
                GetActionName(Index + 9) = Config_string_define_US(67)
                GetActionName(Index + 10) = Config_string_define_US(68)
                GetActionName(Index + 11) = Config_string_define_US(69)
                GetActionName(Index + 12) = Config_string_define_US(70)
                GetActionName(Index + 13) = Config_string_define_US(71)
                GetActionName(Index + 14) = Config_string_define_US(72)
                GetActionName(Index + 15) = Config_string_define_US(73)

                ' ECU sensor n (1 to 20) starts at offset 416 + 3*(n - 1) with high, low and a
                ' reserved slot; 476 to 479 are reserved.
                Index = i * 50 * 16 + 416
                Dim ECU_number As Integer
                ' This ECU_number is a separate local from the one in the Chinese branch, because
                ' each Dim sits in its own For body. Its values 0 to 19 again select records at
                ' 1012 + ECU_number*45.
                ECU_number = 0
                ' Same record arithmetic as the Chinese branch: record n starts at 1012 + n*45,
                ' and the stored value minus 1 is an offset into the names from 258, here taken
                ' from Config_string_define_US.
                j = ModConfig_SYDETIX(1012 + ECU_number * 45 + 0) - 1
                ' Both IIf arms are evaluated. A US name that is Nothing or "" falls back to "ECU
                ' Sensor1" before the suffix is added.
                GetActionName(Index + 0) = IIf(Config_string_define_US(258 + j) = "", "ECU Sensor1", Config_string_define_US(258 + j)) & "High"
                ' The low label repeats the lookup and reads Config_string_define_US(258 + j)
                ' twice more. The pair matches only because j and the array do not change in
                ' between.
                GetActionName(Index + 1) = IIf(Config_string_define_US(258 + j) = "", "ECU Sensor1", Config_string_define_US(258 + j)) & "Low"
                GetActionName(Index + 2) = "Reserved"
                ECU_number = 1
                ' Record 1 is at 1057. Both branches derive j from the same ModConfig_SYDETIX
                ' positions. With the same configuration, sensor 2 therefore uses the same name
                ' index in either language, taken from that language's own array.
                j = ModConfig_SYDETIX(1012 + ECU_number * 45 + 0) - 1
                GetActionName(Index + 3) = IIf(Config_string_define_US(258 + j) = "", "ECU Sensor2", Config_string_define_US(258 + j)) & "High"
                GetActionName(Index + 4) = IIf(Config_string_define_US(258 + j) = "", "ECU Sensor2", Config_string_define_US(258 + j)) & "Low"
                GetActionName(Index + 5) = "Reserved"
                ECU_number = 2
                j = ModConfig_SYDETIX(1012 + ECU_number * 45 + 0) - 1
                GetActionName(Index + 6) = IIf(Config_string_define_US(258 + j) = "", "ECU Sensor3", Config_string_define_US(258 + j)) & "High"
                GetActionName(Index + 7) = IIf(Config_string_define_US(258 + j) = "", "ECU Sensor3", Config_string_define_US(258 + j)) & "Low"
                GetActionName(Index + 8) = "Reserved"
                ECU_number = 3
                j = ModConfig_SYDETIX(1012 + ECU_number * 45 + 0) - 1
                GetActionName(Index + 9) = IIf(Config_string_define_US(258 + j) = "", "ECU Sensor4", Config_string_define_US(258 + j)) & "High"
                GetActionName(Index + 10) = IIf(Config_string_define_US(258 + j) = "", "ECU Sensor4", Config_string_define_US(258 + j)) & "Low"
                GetActionName(Index + 11) = "Reserved"
                ECU_number = 4
                j = ModConfig_SYDETIX(1012 + ECU_number * 45 + 0) - 1
                GetActionName(Index + 12) = IIf(Config_string_define_US(258 + j) = "", "ECU Sensor5", Config_string_define_US(258 + j)) & "High"
                GetActionName(Index + 13) = IIf(Config_string_define_US(258 + j) = "", "ECU Sensor5", Config_string_define_US(258 + j)) & "Low"
                GetActionName(Index + 14) = "Reserved"
                ECU_number = 5
                j = ModConfig_SYDETIX(1012 + ECU_number * 45 + 0) - 1
                ' Sensor 6's high label at 431 is the last slot of this block. Its low label
                ' becomes the first slot of the next.
                GetActionName(Index + 15) = IIf(Config_string_define_US(258 + j) = "", "ECU Sensor6", Config_string_define_US(258 + j)) & "High"
                ' As in the Chinese branch, j is not read again here. The low label for ECU sensor
                ' 6 still uses the j read for ECU_number 5.
                Index = i * 50 * 16 + 432
                ' In pass 0 this is slot 432, and in pass 1 slot 1232. It holds sensor 6's low
                ' label, built from the same j as its high label.
                GetActionName(Index + 0) = IIf(Config_string_define_US(258 + j) = "", "ECU Sensor6", Config_string_define_US(258 + j)) & "Low"
                GetActionName(Index + 1) = "Reserved"
                ECU_number = 6
                j = ModConfig_SYDETIX(1012 + ECU_number * 45 + 0) - 1
                GetActionName(Index + 2) = IIf(Config_string_define_US(258 + j) = "", "ECU Sensor7", Config_string_define_US(258 + j)) & "High"
                GetActionName(Index + 3) = IIf(Config_string_define_US(258 + j) = "", "ECU Sensor7", Config_string_define_US(258 + j)) & "Low"
                GetActionName(Index + 4) = "Reserved"
                ECU_number = 7
                j = ModConfig_SYDETIX(1012 + ECU_number * 45 + 0) - 1
                GetActionName(Index + 5) = IIf(Config_string_define_US(258 + j) = "", "ECU Sensor8", Config_string_define_US(258 + j)) & "High"
                GetActionName(Index + 6) = IIf(Config_string_define_US(258 + j) = "", "ECU Sensor8", Config_string_define_US(258 + j)) & "Low"
                GetActionName(Index + 7) = "Reserved"
                ECU_number = 8
                j = ModConfig_SYDETIX(1012 + ECU_number * 45 + 0) - 1
                GetActionName(Index + 8) = IIf(Config_string_define_US(258 + j) = "", "ECU Sensor9", Config_string_define_US(258 + j)) & "High"
                GetActionName(Index + 9) = IIf(Config_string_define_US(258 + j) = "", "ECU Sensor9", Config_string_define_US(258 + j)) & "Low"
                GetActionName(Index + 10) = "Reserved"
                ECU_number = 9
                j = ModConfig_SYDETIX(1012 + ECU_number * 45 + 0) - 1
                GetActionName(Index + 11) = IIf(Config_string_define_US(258 + j) = "", "ECU Sensor10", Config_string_define_US(258 + j)) & "High"
                GetActionName(Index + 12) = IIf(Config_string_define_US(258 + j) = "", "ECU Sensor10", Config_string_define_US(258 + j)) & "Low"
                GetActionName(Index + 13) = "Reserved"
                ECU_number = 10
                j = ModConfig_SYDETIX(1012 + ECU_number * 45 + 0) - 1
                ' Sensor 11 takes 446 and 447. Its reserved slot is 448, the first offset of the
                ' next block.
                GetActionName(Index + 14) = IIf(Config_string_define_US(258 + j) = "", "ECU Sensor11", Config_string_define_US(258 + j)) & "High"
                GetActionName(Index + 15) = IIf(Config_string_define_US(258 + j) = "", "ECU Sensor11", Config_string_define_US(258 + j)) & "Low"
                Index = i * 50 * 16 + 448
                GetActionName(Index + 0) = "Reserved"
                ECU_number = 11
                j = ModConfig_SYDETIX(1012 + ECU_number * 45 + 0) - 1
                ' Records 11 to 15, at 1507, 1552, 1597, 1642 and 1687, feed sensors 12 to 16 at
                ' slots 449 to 463.
                GetActionName(Index + 1) = IIf(Config_string_define_US(258 + j) = "", "ECU Sensor12", Config_string_define_US(258 + j)) & "High"
                GetActionName(Index + 2) = IIf(Config_string_define_US(258 + j) = "", "ECU Sensor12", Config_string_define_US(258 + j)) & "Low"
                GetActionName(Index + 3) = "Reserved"
                ECU_number = 12
                j = ModConfig_SYDETIX(1012 + ECU_number * 45 + 0) - 1
                GetActionName(Index + 4) = IIf(Config_string_define_US(258 + j) = "", "ECU Sensor13", Config_string_define_US(258 + j)) & "High"
                GetActionName(Index + 5) = IIf(Config_string_define_US(258 + j) = "", "ECU Sensor13", Config_string_define_US(258 + j)) & "Low"
                GetActionName(Index + 6) = "Reserved"
                ECU_number = 13
                j = ModConfig_SYDETIX(1012 + ECU_number * 45 + 0) - 1
                GetActionName(Index + 7) = IIf(Config_string_define_US(258 + j) = "", "ECU Sensor14", Config_string_define_US(258 + j)) & "High"
                GetActionName(Index + 8) = IIf(Config_string_define_US(258 + j) = "", "ECU Sensor14", Config_string_define_US(258 + j)) & "Low"
                GetActionName(Index + 9) = "Reserved"
                ECU_number = 14
                j = ModConfig_SYDETIX(1012 + ECU_number * 45 + 0) - 1
                GetActionName(Index + 10) = IIf(Config_string_define_US(258 + j) = "", "ECU Sensor15", Config_string_define_US(258 + j)) & "High"
                GetActionName(Index + 11) = IIf(Config_string_define_US(258 + j) = "", "ECU Sensor15", Config_string_define_US(258 + j)) & "Low"
                GetActionName(Index + 12) = "Reserved"
                ECU_number = 15
                j = ModConfig_SYDETIX(1012 + ECU_number * 45 + 0) - 1
                GetActionName(Index + 13) = IIf(Config_string_define_US(258 + j) = "", "ECU Sensor16", Config_string_define_US(258 + j)) & "High"
                GetActionName(Index + 14) = IIf(Config_string_define_US(258 + j) = "", "ECU Sensor16", Config_string_define_US(258 + j)) & "Low"
                GetActionName(Index + 15) = "Reserved"
                Index = i * 50 * 16 + 464
                ECU_number = 16
                j = ModConfig_SYDETIX(1012 + ECU_number * 45 + 0) - 1
                ' Sensor 17 takes 464 and 465, from record 16 at 1732. Slot 466 is its reserved
                ' companion.
                GetActionName(Index + 0) = IIf(Config_string_define_US(258 + j) = "", "ECU Sensor17", Config_string_define_US(258 + j)) & "High"
                GetActionName(Index + 1) = IIf(Config_string_define_US(258 + j) = "", "ECU Sensor17", Config_string_define_US(258 + j)) & "Low"
                GetActionName(Index + 2) = "Reserved"
                ECU_number = 17
                j = ModConfig_SYDETIX(1012 + ECU_number * 45 + 0) - 1
                GetActionName(Index + 3) = IIf(Config_string_define_US(258 + j) = "", "ECU Sensor18", Config_string_define_US(258 + j)) & "High"
                GetActionName(Index + 4) = IIf(Config_string_define_US(258 + j) = "", "ECU Sensor18", Config_string_define_US(258 + j)) & "Low"
                GetActionName(Index + 5) = "Reserved"
                ECU_number = 18
                j = ModConfig_SYDETIX(1012 + ECU_number * 45 + 0) - 1
                GetActionName(Index + 6) = IIf(Config_string_define_US(258 + j) = "", "ECU Sensor19", Config_string_define_US(258 + j)) & "High"
                GetActionName(Index + 7) = IIf(Config_string_define_US(258 + j) = "", "ECU Sensor19", Config_string_define_US(258 + j)) & "Low"
                GetActionName(Index + 8) = "Reserved"
                ECU_number = 19
                j = ModConfig_SYDETIX(1012 + ECU_number * 45 + 0) - 1
                ' Sensor 20 reads record 19 at 1867. Its labels are 473 and 474 in pass 0, and
                ' 2873 and 2874 in pass 3.
                GetActionName(Index + 9) = IIf(Config_string_define_US(258 + j) = "", "ECU Sensor20", Config_string_define_US(258 + j)) & "High"
                GetActionName(Index + 10) = IIf(Config_string_define_US(258 + j) = "", "ECU Sensor20", Config_string_define_US(258 + j)) & "Low"
                GetActionName(Index + 11) = "Reserved"
                GetActionName(Index + 12) = "Reserved"
                GetActionName(Index + 13) = "Reserved"
                GetActionName(Index + 14) = "Reserved"
                GetActionName(Index + 15) = "Reserved"

                ' Name n starts at 480 + 3*(n - 106), and 552 to 559 are reserved.
                Index = i * 50 * 16 + 480
                ' Name n, for n from 106 to 129, starts at 480 + 3*(n - 106). Name 110 starts at
                ' 492, or 1292 in pass 1.
                GetActionName(Index + 0) = Config_string_define_US(106) & "High"
                GetActionName(Index + 1) = Config_string_define_US(106) & "Low"
                GetActionName(Index + 2) = Config_string_define_US(106) & "Open"

                GetActionName(Index + 3) = Config_string_define_US(107) & "High"
                GetActionName(Index + 4) = Config_string_define_US(107) & "Low"
                GetActionName(Index + 5) = Config_string_define_US(107) & "Open"

                GetActionName(Index + 6) = Config_string_define_US(108) & "High"
                GetActionName(Index + 7) = Config_string_define_US(108) & "Low"
                GetActionName(Index + 8) = Config_string_define_US(108) & "Open"

                GetActionName(Index + 9) = Config_string_define_US(109) & "High"
                GetActionName(Index + 10) = Config_string_define_US(109) & "Low"
                GetActionName(Index + 11) = Config_string_define_US(109) & "Open"

                GetActionName(Index + 12) = Config_string_define_US(110) & "High"
                GetActionName(Index + 13) = Config_string_define_US(110) & "Low"
                GetActionName(Index + 14) = Config_string_define_US(110) & "Open"

                GetActionName(Index + 15) = Config_string_define_US(111) & "High"

                Index = i * 50 * 16 + 496
                ' Name 111's low and open labels are at 496 and 497, because its triple began at
                ' 495.
                GetActionName(Index + 0) = Config_string_define_US(111) & "Low"
                GetActionName(Index + 1) = Config_string_define_US(111) & "Open"
                GetActionName(Index + 2) = Config_string_define_US(112) & "High"
                GetActionName(Index + 3) = Config_string_define_US(112) & "Low"
                GetActionName(Index + 4) = Config_string_define_US(112) & "Open"

                GetActionName(Index + 5) = Config_string_define_US(113) & "High"
                GetActionName(Index + 6) = Config_string_define_US(113) & "Low"
                GetActionName(Index + 7) = Config_string_define_US(113) & "Open"

                GetActionName(Index + 8) = Config_string_define_US(114) & "High"
                GetActionName(Index + 9) = Config_string_define_US(114) & "Low"
                GetActionName(Index + 10) = Config_string_define_US(114) & "Open"

                GetActionName(Index + 11) = Config_string_define_US(115) & "High"
                GetActionName(Index + 12) = Config_string_define_US(115) & "Low"
                GetActionName(Index + 13) = Config_string_define_US(115) & "Open"

                GetActionName(Index + 14) = Config_string_define_US(116) & "High"
                GetActionName(Index + 15) = Config_string_define_US(116) & "Low"

                Index = i * 50 * 16 + 512
                ' Name 116's open label is at 512, and names 117 to 121 end exactly on 527.
                GetActionName(Index + 0) = Config_string_define_US(116) & "Open"
                GetActionName(Index + 1) = Config_string_define_US(117) & "High"
                GetActionName(Index + 2) = Config_string_define_US(117) & "Low"
                GetActionName(Index + 3) = Config_string_define_US(117) & "Open"

                GetActionName(Index + 4) = Config_string_define_US(118) & "High"
                GetActionName(Index + 5) = Config_string_define_US(118) & "Low"
                GetActionName(Index + 6) = Config_string_define_US(118) & "Open"

                GetActionName(Index + 7) = Config_string_define_US(119) & "High"
                GetActionName(Index + 8) = Config_string_define_US(119) & "Low"
                GetActionName(Index + 9) = Config_string_define_US(119) & "Open"

                GetActionName(Index + 10) = Config_string_define_US(120) & "High"
                GetActionName(Index + 11) = Config_string_define_US(120) & "Low"
                GetActionName(Index + 12) = Config_string_define_US(120) & "Open"

                GetActionName(Index + 13) = Config_string_define_US(121) & "High"
                GetActionName(Index + 14) = Config_string_define_US(121) & "Low"
                GetActionName(Index + 15) = Config_string_define_US(121) & "Open"

                Index = i * 50 * 16 + 528
                ' Name 122 starts exactly at 528, and in pass 3 at 2928. Name 127's high label
                ' closes the block at 543.
                GetActionName(Index + 0) = Config_string_define_US(122) & "High"
                GetActionName(Index + 1) = Config_string_define_US(122) & "Low"
                GetActionName(Index + 2) = Config_string_define_US(122) & "Open"

                GetActionName(Index + 3) = Config_string_define_US(123) & "High"
                GetActionName(Index + 4) = Config_string_define_US(123) & "Low"
                GetActionName(Index + 5) = Config_string_define_US(123) & "Open"

                GetActionName(Index + 6) = Config_string_define_US(124) & "High"
                GetActionName(Index + 7) = Config_string_define_US(124) & "Low"
                GetActionName(Index + 8) = Config_string_define_US(124) & "Open"

                GetActionName(Index + 9) = Config_string_define_US(125) & "High"
                GetActionName(Index + 10) = Config_string_define_US(125) & "Low"
                GetActionName(Index + 11) = Config_string_define_US(125) & "Open"

                GetActionName(Index + 12) = Config_string_define_US(126) & "High"
                GetActionName(Index + 13) = Config_string_define_US(126) & "Low"
                GetActionName(Index + 14) = Config_string_define_US(126) & "Open"

                GetActionName(Index + 15) = Config_string_define_US(127) & "High"

                Index = i * 50 * 16 + 544
                ' Name 127's low and open labels are at 544 and 545. Name 129 ends at 551.
                GetActionName(Index + 0) = Config_string_define_US(127) & "Low"
                GetActionName(Index + 1) = Config_string_define_US(127) & "Open"
                GetActionName(Index + 2) = Config_string_define_US(128) & "High"
                GetActionName(Index + 3) = Config_string_define_US(128) & "Low"
                GetActionName(Index + 4) = Config_string_define_US(128) & "Open"

                GetActionName(Index + 5) = Config_string_define_US(129) & "High"
                GetActionName(Index + 6) = Config_string_define_US(129) & "Low"
                GetActionName(Index + 7) = Config_string_define_US(129) & "Open"

                ' Slots 552 to 559 are reserved, which is 2152 to 2159 in pass 2. Name 130 then
                ' starts the next range at 560.
                GetActionName(Index + 8) = "Reserved"
                GetActionName(Index + 9) = "Reserved"
                GetActionName(Index + 10) = "Reserved"
                GetActionName(Index + 11) = "Reserved"
                GetActionName(Index + 12) = "Reserved"
                GetActionName(Index + 13) = "Reserved"
                GetActionName(Index + 14) = "Reserved"
                GetActionName(Index + 15) = "Reserved"

                ' Name n starts at 560 + 3*(n - 130), and 632 to 639 are reserved.
                Index = i * 50 * 16 + 560
                ' Name n, for n from 130 to 153, starts at 560 + 3*(n - 130). Name 133 therefore
                ' starts at 569.
                GetActionName(Index + 0) = Config_string_define_US(130) & "High"
                GetActionName(Index + 1) = Config_string_define_US(130) & "Low"
                GetActionName(Index + 2) = Config_string_define_US(130) & "Open"

                GetActionName(Index + 3) = Config_string_define_US(131) & "High"
                GetActionName(Index + 4) = Config_string_define_US(131) & "Low"
                GetActionName(Index + 5) = Config_string_define_US(131) & "Open"

                GetActionName(Index + 6) = Config_string_define_US(132) & "High"
                GetActionName(Index + 7) = Config_string_define_US(132) & "Low"
                GetActionName(Index + 8) = Config_string_define_US(132) & "Open"

                GetActionName(Index + 9) = Config_string_define_US(133) & "High"
                GetActionName(Index + 10) = Config_string_define_US(133) & "Low"
                GetActionName(Index + 11) = Config_string_define_US(133) & "Open"

                GetActionName(Index + 12) = Config_string_define_US(134) & "High"
                GetActionName(Index + 13) = Config_string_define_US(134) & "Low"
                GetActionName(Index + 14) = Config_string_define_US(134) & "Open"

                GetActionName(Index + 15) = Config_string_define_US(135) & "High"

                Index = i * 50 * 16 + 576
                ' Name 135's low and open labels are at 576 and 577. Name 140 starts at 590 and
                ' crosses into the next block.
                GetActionName(Index + 0) = Config_string_define_US(135) & "Low"
                GetActionName(Index + 1) = Config_string_define_US(135) & "Open"

                GetActionName(Index + 2) = Config_string_define_US(136) & "High"
                GetActionName(Index + 3) = Config_string_define_US(136) & "Low"
                GetActionName(Index + 4) = Config_string_define_US(136) & "Open"

                GetActionName(Index + 5) = Config_string_define_US(137) & "High"
                GetActionName(Index + 6) = Config_string_define_US(137) & "Low"
                GetActionName(Index + 7) = Config_string_define_US(137) & "Open"

                GetActionName(Index + 8) = Config_string_define_US(138) & "High"
                GetActionName(Index + 9) = Config_string_define_US(138) & "Low"
                GetActionName(Index + 10) = Config_string_define_US(138) & "Open"

                GetActionName(Index + 11) = Config_string_define_US(139) & "High"
                GetActionName(Index + 12) = Config_string_define_US(139) & "Low"
                GetActionName(Index + 13) = Config_string_define_US(139) & "Open"

                GetActionName(Index + 14) = Config_string_define_US(140) & "High"
                GetActionName(Index + 15) = Config_string_define_US(140) & "Low"

                Index = i * 50 * 16 + 592
                ' Name 140's open label is at 592. Names 141 to 145 then end on 607.
                GetActionName(Index + 0) = Config_string_define_US(140) & "Open"

                GetActionName(Index + 1) = Config_string_define_US(141) & "High"
                GetActionName(Index + 2) = Config_string_define_US(141) & "Low"
                GetActionName(Index + 3) = Config_string_define_US(141) & "Open"

                GetActionName(Index + 4) = Config_string_define_US(142) & "High"
                GetActionName(Index + 5) = Config_string_define_US(142) & "Low"
                GetActionName(Index + 6) = Config_string_define_US(142) & "Open"

                GetActionName(Index + 7) = Config_string_define_US(143) & "High"
                GetActionName(Index + 8) = Config_string_define_US(143) & "Low"
                GetActionName(Index + 9) = Config_string_define_US(143) & "Open"

                GetActionName(Index + 10) = Config_string_define_US(144) & "High"
                GetActionName(Index + 11) = Config_string_define_US(144) & "Low"
                GetActionName(Index + 12) = Config_string_define_US(144) & "Open"

                GetActionName(Index + 13) = Config_string_define_US(145) & "High"
                GetActionName(Index + 14) = Config_string_define_US(145) & "Low"
                GetActionName(Index + 15) = Config_string_define_US(145) & "Open"

                Index = i * 50 * 16 + 608
                ' Name 146 starts at 608 in pass 0 and at 1408 in pass 1. Name 151's high label
                ' ends the block at 623.
                GetActionName(Index + 0) = Config_string_define_US(146) & "High"
                GetActionName(Index + 1) = Config_string_define_US(146) & "Low"
                GetActionName(Index + 2) = Config_string_define_US(146) & "Open"

                GetActionName(Index + 3) = Config_string_define_US(147) & "High"
                GetActionName(Index + 4) = Config_string_define_US(147) & "Low"
                GetActionName(Index + 5) = Config_string_define_US(147) & "Open"

                GetActionName(Index + 6) = Config_string_define_US(148) & "High"
                GetActionName(Index + 7) = Config_string_define_US(148) & "Low"
                GetActionName(Index + 8) = Config_string_define_US(148) & "Open"

                GetActionName(Index + 9) = Config_string_define_US(149) & "High"
                GetActionName(Index + 10) = Config_string_define_US(149) & "Low"
                GetActionName(Index + 11) = Config_string_define_US(149) & "Open"

                GetActionName(Index + 12) = Config_string_define_US(150) & "High"
                GetActionName(Index + 13) = Config_string_define_US(150) & "Low"
                GetActionName(Index + 14) = Config_string_define_US(150) & "Open"

                GetActionName(Index + 15) = Config_string_define_US(151) & "High"

                Index = i * 50 * 16 + 624
                ' Name 151's low and open labels are at 624 and 625. Name 153 ends at 631, and 632
                ' to 639 are reserved.
                GetActionName(Index + 0) = Config_string_define_US(151) & "Low"
                GetActionName(Index + 1) = Config_string_define_US(151) & "Open"

                GetActionName(Index + 2) = Config_string_define_US(152) & "High"
                GetActionName(Index + 3) = Config_string_define_US(152) & "Low"
                GetActionName(Index + 4) = Config_string_define_US(152) & "Open"

                GetActionName(Index + 5) = Config_string_define_US(153) & "High"
                GetActionName(Index + 6) = Config_string_define_US(153) & "Low"
                GetActionName(Index + 7) = Config_string_define_US(153) & "Open"

                GetActionName(Index + 8) = "Reserved"
                GetActionName(Index + 9) = "Reserved"
                GetActionName(Index + 10) = "Reserved"
                GetActionName(Index + 11) = "Reserved"
                GetActionName(Index + 12) = "Reserved"
                GetActionName(Index + 13) = "Reserved"
                GetActionName(Index + 14) = "Reserved"
                GetActionName(Index + 15) = "Reserved"

                ' Names 154 to 165 take triples from offset 640 to 675, then names 243 to 246 take
                ' high, low and a reserved slot up to 687.
                Index = i * 50 * 16 + 640
                ' Name 154 starts at 640, and name 160 at 658 = 640 + 3*6.
                GetActionName(Index + 0) = Config_string_define_US(154) & "High"
                GetActionName(Index + 1) = Config_string_define_US(154) & "Low"
                GetActionName(Index + 2) = Config_string_define_US(154) & "Open"

                GetActionName(Index + 3) = Config_string_define_US(155) & "High"
                GetActionName(Index + 4) = Config_string_define_US(155) & "Low"
                GetActionName(Index + 5) = Config_string_define_US(155) & "Open"

                GetActionName(Index + 6) = Config_string_define_US(156) & "High"
                GetActionName(Index + 7) = Config_string_define_US(156) & "Low"
                GetActionName(Index + 8) = Config_string_define_US(156) & "Open"

                GetActionName(Index + 9) = Config_string_define_US(157) & "High"
                GetActionName(Index + 10) = Config_string_define_US(157) & "Low"
                GetActionName(Index + 11) = Config_string_define_US(157) & "Open"

                GetActionName(Index + 12) = Config_string_define_US(158) & "High"
                GetActionName(Index + 13) = Config_string_define_US(158) & "Low"
                GetActionName(Index + 14) = Config_string_define_US(158) & "Open"

                GetActionName(Index + 15) = Config_string_define_US(159) & "High"

                Index = i * 50 * 16 + 656
                ' Name 159's low and open labels are at 656 and 657. Name 164 starts at 670.
                GetActionName(Index + 0) = Config_string_define_US(159) & "Low"
                GetActionName(Index + 1) = Config_string_define_US(159) & "Open"

                GetActionName(Index + 2) = Config_string_define_US(160) & "High"
                GetActionName(Index + 3) = Config_string_define_US(160) & "Low"
                GetActionName(Index + 4) = Config_string_define_US(160) & "Open"

                GetActionName(Index + 5) = Config_string_define_US(161) & "High"
                GetActionName(Index + 6) = Config_string_define_US(161) & "Low"
                GetActionName(Index + 7) = Config_string_define_US(161) & "Open"

                GetActionName(Index + 8) = Config_string_define_US(162) & "High"
                GetActionName(Index + 9) = Config_string_define_US(162) & "Low"
                GetActionName(Index + 10) = Config_string_define_US(162) & "Open"

                GetActionName(Index + 11) = Config_string_define_US(163) & "High"
                GetActionName(Index + 12) = Config_string_define_US(163) & "Low"
                GetActionName(Index + 13) = Config_string_define_US(163) & "Open"

                GetActionName(Index + 14) = Config_string_define_US(164) & "High"
                GetActionName(Index + 15) = Config_string_define_US(164) & "Low"

                Index = i * 50 * 16 + 672
                ' Name 164's open label is at 672. Name 165 follows at 673 to 675.
                GetActionName(Index + 0) = Config_string_define_US(164) & "Open"

                GetActionName(Index + 1) = Config_string_define_US(165) & "High"
                GetActionName(Index + 2) = Config_string_define_US(165) & "Low"
                GetActionName(Index + 3) = Config_string_define_US(165) & "Open"
                ' Names 243 to 246 start at 676, each with high, low and a reserved slot. Name
                ' 245's high and low labels, for example, are at 682 and 683.
                GetActionName(Index + 4) = Config_string_define_US(243) & "High"
                GetActionName(Index + 5) = Config_string_define_US(243) & "Low"
                GetActionName(Index + 6) = "Reserved"
                GetActionName(Index + 7) = Config_string_define_US(244) & "High"
                GetActionName(Index + 8) = Config_string_define_US(244) & "Low"
                GetActionName(Index + 9) = "Reserved"
                GetActionName(Index + 10) = Config_string_define_US(245) & "High"
                GetActionName(Index + 11) = Config_string_define_US(245) & "Low"
                GetActionName(Index + 12) = "Reserved"
                GetActionName(Index + 13) = Config_string_define_US(246) & "High"
                GetActionName(Index + 14) = Config_string_define_US(246) & "Low"
                GetActionName(Index + 15) = "Reserved"

                ' 扩展模拟量
                Index = i * 50 * 16 + 688
                ' Names 203 to 242 fill offsets 688 to 727 one per slot; 728 to 735 are reserved.
                GetActionName(Index + 0) = Config_string_define_US(203)
                ' Name n, for n from 203 to 242, sits at 688 + (n - 203). Name 225 is therefore at
                ' 710.
                GetActionName(Index + 1) = Config_string_define_US(204)
                GetActionName(Index + 2) = Config_string_define_US(205)
                GetActionName(Index + 3) = Config_string_define_US(206)
                GetActionName(Index + 4) = Config_string_define_US(207)
                GetActionName(Index + 5) = Config_string_define_US(208)
                GetActionName(Index + 6) = Config_string_define_US(209)
                GetActionName(Index + 7) = Config_string_define_US(210)
                GetActionName(Index + 8) = Config_string_define_US(211)
                GetActionName(Index + 9) = Config_string_define_US(212)
                GetActionName(Index + 10) = Config_string_define_US(213)
                GetActionName(Index + 11) = Config_string_define_US(214)
                GetActionName(Index + 12) = Config_string_define_US(215)
                GetActionName(Index + 13) = Config_string_define_US(216)
                GetActionName(Index + 14) = Config_string_define_US(217)
                GetActionName(Index + 15) = Config_string_define_US(218)

                Index = i * 50 * 16 + 704
                ' Names 219 to 234 fill 704 to 719, or 2304 to 2319 in pass 2.
                GetActionName(Index + 0) = Config_string_define_US(219)
                GetActionName(Index + 1) = Config_string_define_US(220)
                GetActionName(Index + 2) = Config_string_define_US(221)
                GetActionName(Index + 3) = Config_string_define_US(222)
                GetActionName(Index + 4) = Config_string_define_US(223)
                GetActionName(Index + 5) = Config_string_define_US(224)
                GetActionName(Index + 6) = Config_string_define_US(225)
                GetActionName(Index + 7) = Config_string_define_US(226)
                GetActionName(Index + 8) = Config_string_define_US(227)
                GetActionName(Index + 9) = Config_string_define_US(228)
                GetActionName(Index + 10) = Config_string_define_US(229)
                GetActionName(Index + 11) = Config_string_define_US(230)
                GetActionName(Index + 12) = Config_string_define_US(231)
                GetActionName(Index + 13) = Config_string_define_US(232)
                GetActionName(Index + 14) = Config_string_define_US(233)
                GetActionName(Index + 15) = Config_string_define_US(234)

                Index = i * 50 * 16 + 720
                ' Names 235 to 242 fill 720 to 727. Slots 728 to 735 are reserved.
                GetActionName(Index + 0) = Config_string_define_US(235)
                GetActionName(Index + 1) = Config_string_define_US(236)
                GetActionName(Index + 2) = Config_string_define_US(237)
                GetActionName(Index + 3) = Config_string_define_US(238)
                GetActionName(Index + 4) = Config_string_define_US(239)
                GetActionName(Index + 5) = Config_string_define_US(240)
                GetActionName(Index + 6) = Config_string_define_US(241)
                GetActionName(Index + 7) = Config_string_define_US(242)
                GetActionName(Index + 8) = "Reserved"
                GetActionName(Index + 9) = "Reserved"
                GetActionName(Index + 10) = "Reserved"
                GetActionName(Index + 11) = "Reserved"
                GetActionName(Index + 12) = "Reserved"
                GetActionName(Index + 13) = "Reserved"
                GetActionName(Index + 14) = "Reserved"
                GetActionName(Index + 15) = "Reserved"

                ' Names 169 to 174 are used whole at offsets 736 to 741, and names 175 and 176
                ' follow as triples at 742 to 747.
                Index = i * 50 * 16 + 736
                ' Name n, for n from 169 to 174, sits at 736 + (n - 169). Name 173 is therefore at
                ' 740, or 3140 in pass 3.
                GetActionName(Index + 0) = Config_string_define_US(169)
                GetActionName(Index + 1) = Config_string_define_US(170)
                GetActionName(Index + 2) = Config_string_define_US(171)
                GetActionName(Index + 3) = Config_string_define_US(172)
                GetActionName(Index + 4) = Config_string_define_US(173)
                GetActionName(Index + 5) = Config_string_define_US(174)
                ' Names 175 and 176 fill 742 to 747 as triples. In pass 1, name 175's low label is
                ' slot 1543.
                GetActionName(Index + 6) = Config_string_define_US(175) & " High"
                GetActionName(Index + 7) = Config_string_define_US(175) & " Low"
                GetActionName(Index + 8) = Config_string_define_US(175) & " Open"
                GetActionName(Index + 9) = Config_string_define_US(176) & " High"
                GetActionName(Index + 10) = Config_string_define_US(176) & " Low"
                GetActionName(Index + 11) = Config_string_define_US(176) & " Open"

                GetActionName(Index + 12) = Config_string_define_US(182) & " High"
                GetActionName(Index + 13) = "Reserved"
                GetActionName(Index + 14) = "Reserved"
                GetActionName(Index + 15) = Config_string_define_US(182) & " High"


            Next

            '''''' 扩展输入口的PLC ,目前HMI 版本没有

            Index = 3232
            ' Same fixed tail as the Chinese branch: six blocks from 3232 to 3327, above the
            ' loop's highest slot of 3151.
            GetActionName(Index + 0) = "输入口1指示"
            ' The tail is written once, after the loop. Input n sits at 3231 + n, so input 16 is
            ' 3247.
            GetActionName(Index + 1) = "输入口2指示"
            GetActionName(Index + 2) = "输入口3指示"
            GetActionName(Index + 3) = "输入口4指示"
            GetActionName(Index + 4) = "输入口5指示"
            GetActionName(Index + 5) = "输入口6指示"
            GetActionName(Index + 6) = "输入口7指示"
            GetActionName(Index + 7) = "输入口8指示"
            GetActionName(Index + 8) = "输入口9指示"
            GetActionName(Index + 9) = "输入口10指示"
            GetActionName(Index + 10) = "输入口11指示"
            GetActionName(Index + 11) = "输入口12指示"
            GetActionName(Index + 12) = "输入口13指示"
            GetActionName(Index + 13) = "输入口14指示"
            GetActionName(Index + 14) = "输入口15指示"
            GetActionName(Index + 15) = "输入口16指示"

            Index = 3248
            ' Inputs 17 and 18 take 3248 and 3249. Slots 3250 to 3263 get the plain reserved text
            ' in this branch.
            GetActionName(Index + 0) = "输入口17指示"
            GetActionName(Index + 1) = "输入口18指示"
            GetActionName(Index + 2) = "Reserved"
            GetActionName(Index + 3) = "Reserved"
            GetActionName(Index + 4) = "Reserved"
            GetActionName(Index + 5) = "Reserved"
            GetActionName(Index + 6) = "Reserved"
            GetActionName(Index + 7) = "Reserved"
            GetActionName(Index + 8) = "Reserved"
            GetActionName(Index + 9) = "Reserved"
            GetActionName(Index + 10) = "Reserved"
            GetActionName(Index + 11) = "Reserved"
            GetActionName(Index + 12) = "Reserved"
            GetActionName(Index + 13) = "Reserved"
            GetActionName(Index + 14) = "Reserved"
            GetActionName(Index + 15) = "Reserved"

            Index = 3264
            ' The first extension's inputs fill 3264 to 3279, with input n at 3263 + n.
            GetActionName(Index + 0) = " 输入口1指示扩展1"
            GetActionName(Index + 1) = " 输入口2指示扩展1"
            GetActionName(Index + 2) = " 输入口3指示扩展1"
            GetActionName(Index + 3) = " 输入口4指示扩展1"
            GetActionName(Index + 4) = " 输入口5指示扩展1"
            GetActionName(Index + 5) = " 输入口6指示扩展1"
            GetActionName(Index + 6) = " 输入口7指示扩展1"
            GetActionName(Index + 7) = " 输入口8指示扩展1"
            GetActionName(Index + 8) = " 输入口9指示扩展1"
            GetActionName(Index + 9) = " 输入口10指示扩展1"
            GetActionName(Index + 10) = " 输入口11指示扩展1"
            GetActionName(Index + 11) = " 输入口12指示扩展1"
            GetActionName(Index + 12) = " 输入口13指示扩展1"
            GetActionName(Index + 13) = " 输入口14指示扩展1"
            GetActionName(Index + 14) = " 输入口15指示扩展1"
            GetActionName(Index + 15) = " 输入口16指示扩展1"

            Index = 3280
            ' The second extension's inputs fill 3280 to 3295, with input n at 3279 + n.
            GetActionName(Index + 0) = "输入口1指示扩展2"
            GetActionName(Index + 1) = "输入口2指示扩展2"
            GetActionName(Index + 2) = "输入口3指示扩展2"
            GetActionName(Index + 3) = "输入口4指示扩展2"
            GetActionName(Index + 4) = "输入口5指示扩展2"
            GetActionName(Index + 5) = "输入口6指示扩展2"
            GetActionName(Index + 6) = "输入口7指示扩展2"
            GetActionName(Index + 7) = "输入口8指示扩展2"
            GetActionName(Index + 8) = "输入口9指示扩展2"
            GetActionName(Index + 9) = "输入口10指示扩展2"
            GetActionName(Index + 10) = "输入口11指示扩展2"
            GetActionName(Index + 11) = "输入口12指示扩展2"
            GetActionName(Index + 12) = "输入口13指示扩展2"
            GetActionName(Index + 13) = "输入口14指示扩展2"
            GetActionName(Index + 14) = "输入口15指示扩展2"
            GetActionName(Index + 15) = "输入口16指示扩展2"

            '''''' 扩展输入口的PLC 

            Index = 3296
            ' PLC inputs 1 to 16 fill 3296 to 3311, with input n at 3295 + n.
            GetActionName(Index + 0) = "PLC输入口1指示"
            GetActionName(Index + 1) = "PLC输入口2指示"
            GetActionName(Index + 2) = "PLC输入口3指示"
            GetActionName(Index + 3) = "PLC输入口4指示"
            GetActionName(Index + 4) = "PLC输入口5指示"
            GetActionName(Index + 5) = "PLC输入口6指示"
            GetActionName(Index + 6) = "PLC输入口7指示"
            GetActionName(Index + 7) = "PLC输入口8指示"
            GetActionName(Index + 8) = "PLC输入口9指示"
            GetActionName(Index + 9) = "PLC输入口10指示"
            GetActionName(Index + 10) = "PLC输入口11指示"
            GetActionName(Index + 11) = "PLC输入口12指示"
            GetActionName(Index + 12) = "PLC输入口13指示"
            GetActionName(Index + 13) = "PLC输入口14指示"
            GetActionName(Index + 14) = "PLC输入口15指示"
            GetActionName(Index + 15) = "PLC输入口16指示"

            ' Four PLC input labels, then reserved slots up to 3327; 3328 to 3343 stay Nothing.
            Index = 3312
            ' PLC inputs 17 to 20 sit at 3312 to 3315. The remaining twelve slots up to 3327 get
            ' reserved text.
            GetActionName(Index + 0) = " PLC输入口17指示"
            GetActionName(Index + 1) = " PLC输入口18指示"
            GetActionName(Index + 2) = " PLC输入口19指示"
            GetActionName(Index + 3) = " PLC输入口20指示"
            GetActionName(Index + 4) = "Reserved"
            GetActionName(Index + 5) = "Reserved"
            GetActionName(Index + 6) = "Reserved"
            GetActionName(Index + 7) = "Reserved"
            GetActionName(Index + 8) = "Reserved"
            GetActionName(Index + 9) = "Reserved"
            GetActionName(Index + 10) = "Reserved"
            GetActionName(Index + 11) = "Reserved"
            GetActionName(Index + 12) = "Reserved"
            GetActionName(Index + 13) = "Reserved"
            GetActionName(Index + 14) = "Reserved"
            GetActionName(Index + 15) = "Reserved"

        End If

    End Sub

End Module
