' Holds fixed lookup tables of display labels for an engine controller's parameter settings,
' states, alarms, inputs, outputs and messages. Most tables come in pairs: a Chinese list ending
' in _C and an English list ending in _E, and each such pair has the same length. The module has
' no methods, so a setting is identified by its position in a list. Many labels begin with a
' number equal to that position, which keeps a stored index and the shown text tied together. Each
' field is Public and not ReadOnly, so any code in the project can read or reassign it, and every
' reader then sees the new array.
Partial Module ParaSet
    ''' <summary>
    ''' This field has no As clause, which requires Option Strict Off, so it is typed Object and
    ''' holds the String array inferred from the literal; reading an element goes through late
    ''' binding. It has 51 entries, 00 to 50, and each label's number equals its index, so index 12
    ''' is "12 CAT-A4S" and an engine code can be used directly as the position. The reserved slots
    ''' 08, 24, 26, 27, 33 and 41 to 50 keep the later codes at their numbers.
    ''' </summary>
    Public EngineType_C = {"00 普通机组", "01 通用J1939机组", "02 Cummins ISB", "03 Cummins-CM850", "04 Cummins-CM2880", _
                            "05 Cummins-CM2150C", "06 Cummins-QSZ13A", "07 Cummins QSX15-CM570", "08 保留", _
                            "09 Cummins-CM850A_570A", "10 Perkins", "11 Perkins-1100", "12 CAT-A4S", _
                            "13 CAT_ADEMIIIS", "14 Volvo", "15 Volvo-EMS2.2S", "16 Volvo-EMS2.2A", _
                            "17 VolvoEDC4", "18 CAT-3512B", "19 Scania-S6a", "20 Scania-S6s", _
                            "21 Scania-kw2000", "22 Scania-kw2k-coo", "23 Volvo-EMS2.4S", "24 保留", _
                            "25 John Deere", "26 保留", "27 保留", "28 mtu-MDEC-303", _
                            "29 mtu-MDEC-304", "30 Volvo-EMS2.4A", "31 YC6K-AUTO_DROP", "32 BOSCH", _
                            "33 保留", "34 GTSC1", "35 YC6K", "36 QSM11A", _
                            "37 QSNT-DM2", "38 YC-ECU", "39 YC6K-AUTO", "40 GTSC1-PLUS", _
                           "41 保留", "42 保留", "43 保留", "44 保留", _
                           "45 保留", "46 保留", "47 保留", "48 保留", "49 保留", "50 保留"}
    ''' <summary>
    ''' Kept position for position with EngineType_C, so one stored index selects the same engine in
    ''' either language. The only textual differences are the labels at indices 0 and 1 and the word
    ''' used for reserved slots. Inserting or removing an entry in only one of the two lists would
    ''' shift every later code out of step with the other language.
    ''' </summary>
    Public EngineType_E = {"00 Common Genset", "01 General J1939", "02 Cummins ISB", "03 Cummins-CM850", "04 Cummins-CM2880", _
                            "05 Cummins-CM2150C", "06 Cummins-QSZ13A", "07 Cummins QSX15-CM570", "08 Reserved", _
                            "09 Cummins-CM850A_570A", "10 Perkins", "11 Perkins-1100", "12 CAT-A4S", _
                            "13 CAT_ADEMIIIS", "14 Volvo", "15 Volvo-EMS2.2S", "16 Volvo-EMS2.2A", _
                            "17 VolvoEDC4", "18 CAT-3512B", "19 Scania-S6a", "20 Scania-S6s", _
                            "21 Scania-kw2000", "22 Scania-kw2k-coo", "23 Volvo-EMS2.4S", "24 Reserved", _
                            "25 John Deere", "26 Reserved", "27 Reserved", "28 mtu-MDEC-303", _
                            "29 mtu-MDEC-304", "30 Volvo-EMS2.4A", "31 YC6K-AUTO_DROP", "32 BOSCH", _
                            "33 Reserved", "34 GTSC1", "35 YC6K", "36 QSM11A", _
                            "37 QSNT-DM2", "38 YC-ECU", "39 YC6K-AUTO", "40 GTSC1-PLUS", _
                           "41 Reserved", "42 Reserved", "43 Reserved", "44 Reserved", _
                           "45 Reserved", "46 Reserved", "47 Reserved", "48 Reserved", "49 Reserved", "50 Reserved"}

    ''' <summary>
    ''' Five actions at indices 0 to 4: none, shutdown, warning, alarm and unload. Index 0 is the
    ''' no-action choice, which ActionOutput106_C leaves out, so the two lists are offset by one.
    ''' </summary>
    Public Action_C = {"无动作", "停机", "警告", "报警", "卸载"}
    Public Action_E = {"None", "Shutdown", "Warn", "Alarm", "Uninstall"}
    ''' <summary>
    ''' Holds the same four actions as Action_C entries 1 to 4, without the no-action entry, so
    ''' index k here corresponds to index k + 1 there. For example, index 0 here is shutdown, which
    ''' is index 1 in Action_C; converting between the two lists needs that shift of one.
    ''' </summary>
    Public ActionOutput106_C = {"停机", "警告", "报警", "卸载"}
    ''' <summary>
    ''' With no None entry, no index in this list can mean no action; index 3 here matches index 4
    ''' of Action_E.
    ''' </summary>
    Public ActionOutput106_E = {"Shutdown", "Warn", "Alarm", "Uninstall"}
    ''' <summary>
    ''' Eight sensor choices where sensor n sits at index n − 1, so index 0 is sensor 1 and index 7
    ''' is sensor 8. There is no not-used entry, so index 0 is a real sensor here, unlike
    ''' OPS_GL_9000A_C, where index 0 is unused and sensor n is at n.
    ''' </summary>
    Public ChannelSelect_C = {"传感器1", "传感器2", "传感器3", "传感器4", "传感器5", "传感器6", "传感器7", "传感器8"}
    ''' <summary>
    ''' The number in each label is one more than the index, so "Sensor 8" is at index 7.
    ''' </summary>
    Public ChannelSelect_E = {"Sensor 1", "Sensor 2", "Sensor 3", "Sensor 4", "Sensor 5", "Sensor 6", "Sensor 7", "Sensor 8"}

    ''' <summary>
    ''' Three speed sources at indices 0 to 2; index 1 is the J1939 source, whose label text is
    ''' identical in Speed_E.
    ''' </summary>
    Public Speed_C = {"磁头", "J1939", "安保"}
    Public Speed_E = {"Magnetic Head", "J1939", "RPU560"}
    ''' <summary>
    ''' Index 0 is Chinese and index 1 is English in both Language_C and Language_E.
    ''' </summary>
    Public Language_C = {"简体中文", "英文"}
    Public Language_E = {"Chinese", "English"}
    ''' <summary>
    ''' The shown text is the value, and it differs from the index: index 0 is "250" and index 1 is
    ''' "125", so a stored index must not be read as the number on screen. MIO14_Can_Com_C holds the
    ''' same two values in the same order, and Remote_Can_Com_C starts with them.
    ''' </summary>
    Public Can_Com_C = {"250", "125"}
    ''' <summary>
    ''' Three numeric strings at indices 0 to 2, listed from smallest to largest; as in the CAN
    ''' lists, the index is not the value, so index 1 shows "9600".
    ''' </summary>
    Public Com_C = {"4800", "9600", "19200"}
    ''' <summary>
    ''' Here the index and the shown value coincide: index 0 is "0" and index 2 is "2". In Theme_C,
    ''' by contrast, the shown value is the index plus one.
    ''' </summary>
    Public StopBit_C = {"0", "1", "2"}
    ''' <summary>
    ''' The text is the index plus one, so index 0 shows "1" and index 2 shows "3". ThemeChoose
    ''' holds a similar list that starts at "0", where text and index are equal, so the two lists
    ''' are not interchangeable.
    ''' </summary>
    Public Theme_C = {"1", "2", "3"}
    ''' <summary>
    ''' Index 0 means not used, 1 selects a switched (on/off) feedback and 2 an analog one; the
    ''' English labels sit at the same three positions.
    ''' </summary>
    Public FeedbackType_C = {"不使用", "开关量", "模拟量"}
    Public FeedbackType_E = {"Not Used", "Switch Quantity", "Analog Quantity"}
    ''' <summary>
    ''' Two modes: index 0 is local and index 1 is remote. This is the same order as the local and
    ''' remote mode inputs in Input_C, which sit at 009 and 010.
    ''' </summary>
    Public ShangDianModule_C = {"机旁模式", "遥控模式"}
    Public ShangDianModule_E = {"Local Mode", "Remote Mode"}
    ''' <summary>
    ''' Four values: indices 0 and 1 match Can_Com_C, so either list gives the same text for those
    ''' two indices, while indices 2 and 3 exist only here.
    ''' </summary>
    Public Remote_Can_Com_C = {"250", "125", "100", "50"}
    ''' <summary>
    ''' Same content and order as Can_Com_C: index 0 is "250" and index 1 is "125".
    ''' </summary>
    Public MIO14_Can_Com_C = {"250", "125"}
    ''' <summary>
    ''' Sixty entries, 00 to 59, and each label's number equals its index. Index 0 means not used;
    ''' the live entries 1 to 20 and 23 to 34 each name a J1939 parameter, with its SPN in the
    ''' trailing parentheses. Each label pads the name with spaces before the SPN part. Slots 21, 22
    ''' and 35 to 59 are reserved and keep the numbering intact.
    ''' </summary>
    Public ECUDisplay_C = {"00 不使用", "01 滑油压力         (SPN 100)", "02 冷却液温度       (SPN 110)", "03 滑油温度         (SPN 175)", "04 冷却液液位       (SPN 111)", _
                            "05 冷却液压力       (SPN 109)", "06 燃油压力         (SPN 94)", "07 燃油温度         (SPN 174)", "08 进气口温度       (SPN 105)", "09 排气口温度       (SPN 173)", _
                            "10 涡轮压力         (SPN 102)", "11 左排气温度       (SPN 2433)", "12 右排气温度       (SPN 2434)", "13 低温冷却水温度   (SPN 52)", "14 低温冷却水压力   (SPN 1203)", _
                            "15 负载百分比       (SPN 92)", "16 ECU温度          (SPN 1136)", "17 海水压力         (SPN 2435)", "18 扭矩百分比       (SPN 513)", "19 燃油消耗         (SPN 183)", _
                            "20 累计燃油消耗     (SPN 250)", "21 保留", "22 保留", "23 油门踏板位置     (SPN 91)", "24 燃油滤压力差     (SPN 95)", _
                            "25 滑油滤压力差     (SPN 99)", "26 曲轴箱压力       (SPN 101)", "27 进气压力         (SPN 106)", "28 齿轮箱压力       (SPN 127)", "29 轨压             (SPN 157)", _
                            "30 运行小时         (SPN 247)", "31 尿素液位         (SPN 1761)", "32 尿素温度         (SPN 3031)", "33 SCR前排温        (SPN 4360)", "34 SCR后排温        (SPN 4363)", _
                            "35 保留", "36 保留", "37 保留", "38 保留", "39 保留", "40 保留", "41 保留", "42 保留", "43 保留", "44 保留", "45 保留", "46 保留", "47 保留", "48 保留", "49 保留", "50 保留", _
                            "51 保留", "52 保留", "53 保留", "54 保留", "55 保留", "56 保留", "57 保留", "58 保留", "59 保留"}
    ''' <summary>
    ''' Same 60 positions and SPNs as ECUDisplay_C, so index 29 is the rail-pressure entry with SPN
    ''' 157 in both lists; only the names and the padding differ.
    ''' </summary>
    Public ECUDisplay_E = {"00 Not Used", "01 Oil Press.           (SPN 100)", "02 Coolant Temp         (SPN 110)", "03 Oil Temp.            (SPN 175)", "04 Coolant Level        (SPN 111)", _
                            "05 Coolant Press.       (SPN 109)", "06 Fuel Press.          (SPN 94)", "07 Fuel Temp.           (SPN 174)", "08 Intake Temp          (SPN 105)", "09 Exhaust Temp         (SPN 173)", _
                           "10 Turbine Press.       (SPN 102)", "11 Left EXH.            (SPN 2433)", "12 Right EXH.           (SPN 2434)", "13 Low Coo.Temp.        (SPN 52)", "14 Low Coo.Press.       (SPN 1203)", _
                           "15 Load                 (SPN 92)", "16 ECU Temp.            (SPN 1136)", "17 Sea Press.           (SPN 2435)", "18 Torque Percent       (SPN 513)", "19 Fuel Expend          (SPN 183)", _
                           "20 Total Expend         (SPN 250)", "21 Reserved", "22 Reserved", "23 Pedal Position       (SPN 91)", "24 Fuel Filter Diff     (SPN 95)", _
                           "25 Oil Filter Diff      (SPN 99)", "26 Crankcase Press.     (SPN 101)", "27 Air Inlet Press.     (SPN 106)", "28 Gear Press.          (SPN 127)", "29 Inj Meter Rail       (SPN 157)", _
                           "30 Engine Hours         (SPN 247)", "31 Tank Level           (SPN 1761)", "32 Tank Temp            (SPN 3031)", "33 SCR Temp.Before      (SPN 4360)", "34 SCR Temp.After       (SPN 4363)", _
                            "35 Reserved", "36 Reserved", "37 Reserved", "38 Reserved", "39 Reserved", "40 Reserved", "41 Reserved", "42 Reserved", "43 Reserved", "44 Reserved", "45 Reserved", "46 Reserved", "47 Reserved", "48 Reserved", "49 Reserved", "50 Reserved", _
                            "51 Reserved", "52 Reserved", "53 Reserved", "54 Reserved", "55 Reserved", "56 Reserved", "57 Reserved", "58 Reserved", "59 Reserved"}


    '输入输出口
    Public Input_C = {"000 未使用", "001 用户自定义", "002 报警静音", "003 报警复位", "004 升速输入", _
                    "005 降速输入", "006 灯测试", "007 自动模式起动输入", "008 自动模式输入", "009 机旁模式输入", _
                    "010 遥控模式输入", "011 远程开机", "012 远程停机", "013 远程开/停机", "014 预润滑输入", _
                    "015 越控模式输入", "016 紧急停机输入", "017 面板按键禁止", "018 EATS越控", "019 保留", _
                    "020 保留", "021 应急模式", "022 保留", "023 保留", "024 预润滑反馈", _
                    "025 保留", "026 远程紧急停机", "027 排气挡板打开反馈", "028 排气挡板关闭反馈", "029 保留", _
                    "030 60Hz选择", "031 盘车连锁", "032 齿轮箱连锁", "033 齿轮箱错向报警输入", "034 齿轮箱工作油压低", _
                    "035 齿轮箱油压过低", "036 齿轮箱正车", "037 齿轮箱倒车", "038 齿轮箱空车", "039 遥控模式输入(1)", _
                    "040 水温高停机输入", "041 油压低停机输入", "042 百叶窗关闭反馈输入", "043 百叶窗打开反馈输入", "044 校时输入(12点)", _
                    "045 怠速高速转换(ECU)", "046 仪表模式", "047 齿轮箱合排", "048 保留", "049 保留", _
                    "050 保留", "051 保留", "052 保留", "053 保留", "054 保留", _
                    "055 保留", "056 保留", "057 保留", "058 保留", "059 保留", _
                    "060 保留", "061 保留", "062 保留", "063 保留", "064 保留", _
                    "065 保留", "066 保留", "067 保留", "068 保留", "069 保留", _
                    "070 保留", "071 保留", "072 保留", "073 保留", "074 保留", _
                    "075 保留", "076 保留", "077 保留", "078 保留", "079 保留", _
                    "080 保留", "081 保留", "082 保留", "083 保留", "084 保留", _
                    "085 保留", "086 保留", "087 保留", "088 保留", "089 保留", _
                    "090 保留", "091 保留", "092 保留", "093 保留", "094 保留", _
                    "095 保留", "096 保留", "097 保留", "098 保留", "099 保留", _
                    "100 保留"}
    ''' <summary>
    ''' Input functions for configurable inputs, paired with Input_C. Both hold 101 entries, 0 to
    ''' 100, and each label's number equals its index. Index 0 is unused; 11 to 13 are remote start,
    ''' remote stop and a combined start/stop; 16 is emergency stop. Indices 19, 20, 22, 23, 25, 29
    ''' and 48 to 100 are reserved. Here the prefix has two digits up to 99 and three at 100, while
    ''' Input_C uses three digits throughout, so the index, not the prefix text, is what lines the
    ''' two lists up.
    ''' </summary>
    Public Input_E = {"00 No Used", "01 User Custom", "02 Alarm Mute", "03 Reset Alarm", "04 Raise Speed", _
                    "05 Drop Speed", "06 Lamp Test", "07 Auto Start Input", "08 Auto Mode Input", "09 Local Mode In", _
                    "10 Remode Mode In", "11 Remote Start", "12 Remote Stop", "13 Remote Start/Stop", "14 Pre-lubricate", _
                    "15 OverRide Mode In", "16 Emergency Stop", "17 Panel Lock", "18 EATS Override", "19 Reserved", _
                    "20 Reserved", "21 Emergency mode", "22 Reserved", "23 Reserved", "24 Pre-lubr. Feedback", _
                    "25 Reserved", "26 Remote Em. Stop", "27 Exhaust Siding Open", "28 Exhaust Siding Close", "29 Reserved", _
                    "30 60Hz Select", "31 Turning Chain", "32 Gearbox Chain", "33 Gearbox Phase Error", "34 Gearbox Oil Low", _
                    "35 Gearbox Oil Too Low", "36 Gearbox Forward", "37 Gearbox Reverse", "38 Gearbox Empty", "39 Remode Mode In(1)", _
                    "40 Over Water Temp.", "41 Under Oil Press.", "42 Blind Close Input", "43 Blind Open Input", "44 Calibration Time(12)", _
                    "45 Idle/High Speed(ECU)", "46 Instrument Mode", "47 Gearbox Close", "48 Reserved", "49 Reserved", _
                    "50 Reserved", "51 Reserved", "52 Reserved", "53 Reserved", "54 Reserved", _
                    "55 Reserved", "56 Reserved", "57 Reserved", "58 Reserved", "59 Reserved", _
                    "60 Reserved", "61 Reserved", "62 Reserved", "63 Reserved", "64 Reserved", _
                    "65 Reserved", "66 Reserved", "67 Reserved", "68 Reserved", "69 Reserved", _
                    "70 Reserved", "71 Reserved", "72 Reserved", "73 Reserved", "74 Reserved", _
                    "75 Reserved", "76 Reserved", "77 Reserved", "78 Reserved", "79 Reserved", _
                    "80 Reserved", "81 Reserved", "82 Reserved", "83 Reserved", "84 Reserved", _
                    "85 Reserved", "86 Reserved", "87 Reserved", "88 Reserved", "89 Reserved", _
                    "90 Reserved", "91 Reserved", "92 Reserved", "93 Reserved", "94 Reserved", _
                    "95 Reserved", "96 Reserved", "97 Reserved", "98 Reserved", "99 Reserved", _
                    "100 Reserved"}
    ''' <summary>
    ''' Active level of an input: index 0 counts the input as active when the contact is closed, and
    ''' index 1 when it is open.
    ''' </summary>
    Public InputAv_C = {"闭合有效", "断开有效"}
    Public InputAv_E = {"Close Activate", "Open Activate"}
    ''' <summary>
    ''' When an input is acted on: index 0 after the safety delay, 1 from cranking, 2 always and 3
    ''' never. The disabling choice sits last rather than first, unlike the not-used entries of most
    ''' other lists, so index 0 here is not the off state.
    ''' </summary>
    Public InputRanage_C = {"安全延时后有效", "起动开始有效", "一直有效", "无效"}
    ''' <summary>
    ''' In EngState_E, Crank is state 3 and Safety On is state 5, so an input set to index 0 becomes
    ''' effective later in a start than one set to index 1.
    ''' </summary>
    Public InputRanage_E = {"From Safety on", "From Crank", "Always", "Never"}
    ''' <summary>
    ''' Contact form of an output: index 0 is normally open and index 1 is normally closed. The
    ''' English labels shorten these to Open and Close at the same positions.
    ''' </summary>
    Public OutputAv_C = {"常开输出", "常闭输出"}
    Public OutputAv_E = {"Open", "Close"}
    ''' <summary>
    ''' Output functions: 256 entries numbered 000 to 255, each number equal to its index, so any
    ''' index fits in one byte. "Input n active" (n = 1 to 18) is at 30 + n, so input 5 is 035. PLC
    ''' flag n (1 to 40) is at 114 + n, so flag 40 is 154. DIN16 module 1 input n is at 184 + n and
    ''' module 2 input n at 200 + n, so module 2 input 16 is 216. Reserved runs such as 009 to 010,
    ''' 155 to 184 and 217 to 255 keep these blocks at fixed numbers.
    ''' </summary>
    Public Output_C = {"000 未使用", "001 自定义", "002 风门控制", "003 音响报警", "004 ECU电源", _
                        "005 ECU停机", "006 起动继电器输出", "007 燃油继电器输出", "008 得电停机输出", "009 保留", _
                        "010 保留", "011 百叶窗关闭", "012 百叶窗打开", "013 速度信号丢失", "014 水加热输出", _
                        "015 预润滑输出", "016 遥控输出", "017 越控模式输出", "018 备车完毕", "019 保留", _
                        "020 怠速/高速控制", "021 高速/怠速输出", "022 预供油输出", "023 升速输出", "024 降速输出", _
                        "025 公共报警", "026 停机报警", "027 警告报警", "028 报警", "029 卸载报警", _
                        "030 保留", "031 输入口1有效", "032 输入口2有效", "033 输入口3有效", "034 输入口4有效", _
                        "035 输入口5有效", "036 输入口6有效", "037 输入口7有效", "038 输入口8有效", "039 输入口9有效", _
                        "040 输入口10有效", "041 输入口11有效", "042 输入口12有效", "043 输入口13有效", "044 输入口14有效", _
                        "045 输入口15有效", "046 输入口16有效", "047 输入口17有效", "048 输入口18有效", "049 试灯输出", _
                        "050 起动成功输出", "051 机组运行S输出", "052 机组运行A输出", "053 卸载输出", "054 遥控模式输出", _
                        "055 本地模式输出", "056 等待带载输出", "057 AIN8模块1通信失败", "058 AIN8模块2通信失败", "059 保留", _
                        "060 保留", "061 DIN16模块1通信失败", "062 DIN16模块2通信失败", "063 RPU560通信失败", "064 DOUT16模块1通信失败", _
                        "065 DOUT16模块2通信失败", "066 AIN23模块1通信失败", "067 AIN23模块2通信失败", "068 AIN16M01通信失败", "069 MIO14通信失败", _
                        "070 ECU通信失败报警", "071 ECU警告", "072 ECU报警停机", "073 电源1欠压警告", "074 电源2欠压警告", _
                        "075 电源故障", "076 超速警告", "077 保留", "078 保留", "079 充电失败", _
                        "080 报警闪烁", "081 起动失败报警", "082 故障报警停机", "083 排气挡板打开", "084 排气挡板关闭", _
                        "085 紧急停机报警", "086 超速报警停机", "087 保留", "088 速度信号丢失报警停机", "089 排气挡板故障", _
                        "090 齿轮箱油压过低", "091 百叶窗故障停机", "092 保留", "093 保留", "094 保留", _
                        "095 远程紧急停机", "096 水温高停机输入", "097 油压低停机输入", "098 保留", "099 紧急停机(安保)", _
                        "100 输入口1停机(安保)", "101 输入口2停机(安保)", "102 输入口3停机(安保)", "103 输入口4停机(安保)", "104 越控输入(安保)", _
                        "105 超速停机(安保)", "106 保留", "107 保留", "108 保留", "109 保留", _
                        "110 保留", "111 保留", "112 保留", "113 保留", "114 保留", _
                        "115 PLC Flag 1", "116 PLC Flag 2", "117 PLC Flag 3", "118 PLC Flag 4", "119 PLC Flag 5", _
                        "120 PLC Flag 6", "121 PLC Flag 7", "122 PLC Flag 8", "123 PLC Flag 9", "124 PLC Flag 10", _
                        "125 PLC Flag 11", "126 PLC Flag 12", "127 PLC Flag 13", "128 PLC Flag 14", "129 PLC Flag 15", _
                        "130 PLC Flag 16", "131 PLC Flag 17", "132 PLC Flag 18", "133 PLC Flag 19", "134 PLC Flag 20", _
                        "135 PLC Flag 21", "136 PLC Flag 22", "137 PLC Flag 23", "138 PLC Flag 24", "139 PLC Flag 25", _
                        "140 PLC Flag 26", "141 PLC Flag 27", "142 PLC Flag 28", "143 PLC Flag 29", "144 PLC Flag 30", _
                        "145 PLC Flag 31", "146 PLC Flag 32", "147 PLC Flag 33", "148 PLC Flag 34", "149 PLC Flag 35", _
                        "150 PLC Flag 36", "151 PLC Flag 37", "152 PLC Flag 38", "153 PLC Flag 39", "154 PLC Flag 40", _
                        "155 保留", "156 保留", "157 保留", "158 保留", "159 保留", _
                        "160 保留", "161 保留", "162 保留", "163 保留", "164 保留", _
                        "165 保留", "166 保留", "167 保留", "168 保留", "169 保留", _
                        "170 保留", "171 保留", "172 保留", "173 保留", "174 保留", _
                        "175 保留", "176 保留", "177 保留", "178 保留", "179 保留", _
                        "180 保留", "181 保留", "182 保留", "183 保留", "184 保留", _
                        "185 DIN16模块1输入口1有效", "186 DIN16模块1输入口2有效", "187 DIN16模块1输入口3有效", "188 DIN16模块1输入口4有效", "189 DIN16模块1输入口5有效", _
                        "190 DIN16模块1输入口6有效", "191 DIN16模块1输入口7有效", "192 DIN16模块1输入口8有效", "193 DIN16模块1输入口9有效", "194 DIN16模块1输入口10有效", _
                        "195 DIN16模块1输入口11有效", "196 DIN16模块1输入口12有效", "197 DIN16模块1输入口13有效", "198 DIN16模块1输入口14有效", "199 DIN16模块1输入口15有效", _
                        "200 DIN16模块1输入口16有效", "201 DIN16模块2输入口1有效", "202 DIN16模块2输入口2有效", "203 DIN16模块2输入口3有效", "204 DIN16模块2输入口4有效", _
                        "205 DIN16模块2输入口5有效", "206 DIN16模块2输入口6有效", "207 DIN16模块2输入口7有效", "208 DIN16模块2输入口8有效", "209 DIN16模块2输入口9有效", _
                        "210 DIN16模块2输入口10有效", "211 DIN16模块2输入口11有效", "212 DIN16模块2输入口12有效", "213 DIN16模块2输入口13有效", "214 DIN16模块2输入口14有效", _
                        "215 DIN16模块2输入口15有效", "216 DIN16模块2输入口16有效", _
                        "217 保留", "218 保留", "219 保留", _
                        "220 保留", "221 保留", "222 保留", _
                        "223 保留", "224 保留", "225 保留", "226 保留", _
                        "227 保留", "228 保留", "229 保留", "230 保留", _
                        "231 保留", "232 保留", "233 保留", "234 保留", _
                        "235 保留", "236 保留", "237 保留", "238 保留", "239 保留", _
                        "240 保留", "241 保留", "242 保留", "243 保留", "244 保留", _
                        "245 保留", "246 保留", "247 保留", "248 保留", "249 保留", _
                        "250 保留", "251 保留", "252 保留", "253 保留", "254 保留", "255 保留"}
    ''' <summary>
    ''' English output functions at the same 256 positions as Output_C. DIN16 modules are written
    ''' DIN16(1) and DIN16(2), so 185 is DIN16(1) In1 and 216 is DIN16(2) In16. The RPU-tagged
    ''' entries 099 to 105 sit at the same positions as the entries marked 安保 in Output_C.
    ''' </summary>
    Public Output_E = {"000 Not Used", "001 User Custom", "002 Air flap", "003 Audible Alarm", "004 ECU Power", _
                        "005 ECU Stop", "006 Crank Output", "007 Fuel Output", "008 ETS Hold", "009 Reserved", _
                        "010 Reserved", "011 Blinds Close", "012 Blinds Control", "013 Loss Of Speed", "014 Heater Control", _
                        "015 Pre-lubricate", "016 Remote Output", "017 OverRide Output", "018 Ready Go", "019 Reserved", _
                        "020 Idle/High Control", "021 High/Idle Control", "022 Pre-Supply Fuel", "023 Raise Speed", "024 Drop Speed", _
                        "025 Common Alarm", "026 Common Shutdown", "027 Common Warn", "028 Common Alarm", "029 Common Unload", _
                        "030 Reserved", "031 Input 1 Active", "032 Input 2 Active", "033 Input 3 Active", "034 Input 4 Active", _
                        "035 Input 5 Active", "036 Input 6 Active", "037 Input 7 Active", "038 Input 8 Active", "039 Input 9 Active", _
                        "040 Input 10 Active", "041 Input 11 Active", "042 Input 12 Active", "043 Input 13 Active", "044 Input 14 Active", _
                        "045 Input 15 Active", "046 Input 16 Active", "047 Input 17 Active", "048 Input 18 Active", "049 Test light", _
                        "050 Crank Success", "051 Run 1 Output", "052 Run 2 Output", "053 Unload Output", "054 Remote Mode Output", _
                        "055 Local Mode Output", "056 Waiting For Load", "057 AIN8(1) Com.Fail", "058 AIN8(2) Com.Fail", "059 Reserved", _
                        "060 Reserved", "061 DIN16(1) Fail", "062 DIN16(2) Fail", "063 RPU560B Com.Fail", "064 DOUT16(1) Fail", _
                        "065 DOUT16(2) Fail", "066 AIN23(1) Fail", "067 AIN23(2) Fail", "068 AIN16M01 Com.Fail", "069 MIO14 Com.Fail", _
                        "070 ECU Com Fail", "071 ECU Warn", "072 ECU Shutdown", "073 Power Supply1 Low", "074 Power Supply2 Low", _
                        "075 Power Failure", "076 Over Speed Warn", "077 Reserved", "078 Reserved", "079 Charging Failed", _
                        "080 Alarm Blink", "081 Fail To Start", "082 Fault Shutdown", "083 Exh. Flap Open", "084 Exh. Flap Close", _
                        "085 Emergency Stop", "086 Over Speed Stop", "087 Reserved", "088 Lost Speed Shutdown", "089 Exhaust Flap Fault", _
                        "090 Gearbox Press. low", "091 Blinds Fault Shut.", "092 Reserved", "093 Reserved", "094 Reserved", _
                        "095 Remote Em. Stop", "096 Water Temp.High In", "097 Oil Press. Low In", "098 Reserved", "099 Emergency Stop(RPU)", _
                        "100 Input1 Shutdown(RPU)", "101 Input2 Shutdown(RPU)", "102 Input3 Shutdown(RPU)", "103 Input4 Shutdown(RPU)", "104 Override(RPU)", _
                        "105 Over Speed Stop(RPU)", "106 Reserved", "107 Reserved", "108 Reserved", "109 Reserved", _
                        "110 Reserved", "111 Reserved", "112 Reserved", "113 Reserved", "114 Reserved", _
                        "115 PLC Flag 1", "116 PLC Flag 2", "117 PLC Flag 3", "118 PLC Flag 4", "119 PLC Flag 5", _
                        "120 PLC Flag 6", "121 PLC Flag 7", "122 PLC Flag 8", "123 PLC Flag 9", "124 PLC Flag 10", _
                        "125 PLC Flag 11", "126 PLC Flag 12", "127 PLC Flag 13", "128 PLC Flag 14", "129 PLC Flag 15", _
                        "130 PLC Flag 16", "131 PLC Flag 17", "132 PLC Flag 18", "133 PLC Flag 19", "134 PLC Flag 20", _
                        "135 PLC Flag 21", "136 PLC Flag 22", "137 PLC Flag 23", "138 PLC Flag 24", "139 PLC Flag 25", _
                        "140 PLC Flag 26", "141 PLC Flag 27", "142 PLC Flag 28", "143 PLC Flag 29", "144 PLC Flag 30", _
                        "145 PLC Flag 31", "146 PLC Flag 32", "147 PLC Flag 33", "148 PLC Flag 34", "149 PLC Flag 35", _
                        "150 PLC Flag 36", "151 PLC Flag 37", "152 PLC Flag 38", "153 PLC Flag 39", "154 PLC Flag 40", _
                        "155 Reserved", "156 Reserved", "157 Reserved", "158 Reserved", "159 Reserved", _
                        "160 Reserved", "161 Reserved", "162 Reserved", "163 Reserved", "164 Reserved", _
                        "165 Reserved", "166 Reserved", "167 Reserved", "168 Reserved", "169 Reserved", _
                        "170 Reserved", "171 Reserved", "172 Reserved", "173 Reserved", "174 Reserved", _
                        "175 Reserved", "176 Reserved", "177 Reserved", "178 Reserved", "179 Reserved", _
                        "180 Reserved", "181 Reserved", "182 Reserved", "183 Reserved", "184 Reserved", _
                        "185 DIN16(1) In1 Active", "186 DIN16(1) In2 Active", "187 DIN16(1) In3 Active", "188 DIN16(1) In4 Active", "189 DIN16(1) In5 Active", _
                        "190 DIN16(1) In6 Active", "191 DIN16(1) In7 Active", "192 DIN16(1) In8 Active", "193 DIN16(1) In9 Active", "194 DIN16(1) In10 Active", _
                        "195 DIN16(1) In11 Active", "196 DIN16(1) In12 Active", "197 DIN16(1) In13 Active", "198 DIN16(1) In14 Active", "199 DIN16(1) In15 Active", _
                        "200 DIN16(1) In16 Active", "201 DIN16(2) In1 Active", "202 DIN16(2) In2 Active", "203 DIN16(2) In3 Active", "204 DIN16(2) In4 Active", _
                        "205 DIN16(2) In5 Active", "206 DIN16(2) In6 Active", "207 DIN16(2) In7 Active", "208 DIN16(2) In8 Active", "209 DIN16(2) In9 Active", _
                        "210 DIN16(2) In10 Active", "211 DIN16(2) In11 Active", "212 DIN16(2) In12 Active", "213 DIN16(2) In13 Active", "214 DIN16(2) In14 Active", _
                        "215 DIN16(2) In15 Active", "216 DIN16(2) In16 Active", _
                        "217 Reserved", "218 Reserved", "219 Reserved", _
                        "220 Reserved", "221 Reserved", "222 Reserved", _
                        "223 Reserved", "224 Reserved", "225 Reserved", "226 Reserved", _
                        "227 Reserved", "228 Reserved", "229 Reserved", "230 Reserved", _
                        "231 Reserved", "232 Reserved", "233 Reserved", "234 Reserved", _
                        "235 Reserved", "236 Reserved", "237 Reserved", "238 Reserved", "239 Reserved", _
                        "240 Reserved", "241 Reserved", "242 Reserved", "243 Reserved", "244 Reserved", _
                        "245 Reserved", "246 Reserved", "247 Reserved", "248 Reserved", "249 Reserved", _
                        "250 Reserved", "251 Reserved", "252 Reserved", "253 Reserved", "254 Reserved", "255 Reserved"}
    ''' <summary>
    ''' Input functions for the RPU560 unit: 11 entries, 00 to 10, each number equal to its index.
    ''' Only 1 to 3 are assigned (stop input, override input, main-controller fault input); 4 to 10
    ''' are reserved.
    ''' </summary>
    Public RPU560_Input_C = {"00 未使用", "01 停机输入", "02 越控输入", "03 主控故障输入", "04 保留", _
                        "05 保留", "06 保留", "07 保留", "08 保留", _
                        "09 保留", "10 保留"}
    Public RPU560_Input_E = {"00 No Used", "01 Stop Input", "02 Over Control", "03 HMC9000 Err", "04 Reserved", _
                        "05 Reserved", "06 Reserved", "07 Reserved", "08 Reserved", _
                        "09 Reserved", "10 Reserved"}

    ''' <summary>
    ''' Output functions for the RPU560 unit: 11 entries, each number equal to its index. Entries 1
    ''' to 6 are assigned and 7 to 10 are reserved. RPU560_OutputA_C keeps only 04 and 06 of these,
    ''' at the same positions, so an index that means something in that list means the same function
    ''' here.
    ''' </summary>
    Public RPU560_Output_C = {"00 未使用", "01 主控失效输出", "02 主用电源供电", "03 备用电源供电", "04 公共报警输出", _
                        "05 模块正常工作", "06 超速停机", "07 保留", "08 保留", _
                        "09 保留", "10 保留"}
    ''' <summary>
    ''' Position 1 is the main-controller communication-failure output, which RPU560_OutputA_E
    ''' leaves reserved.
    ''' </summary>
    Public RPU560_Output_E = {"00 No Used", "01 HMC9000 Com Fail", "02 Main Power Supply", "03 Standby Power Supply", "04 Common Alarm", _
                        "05 Module Normal Run", "06 Over Speed", "07 Reserved", "08 Reserved", _
                        "09 Reserved", "10 Reserved"}

    ''' <summary>
    ''' A longer list of 18 entries, 00 to 17, with its own numbering: common alarm is 02 and
    ''' over-speed is 04 here, against 04 and 06 in RPU560_Output_C, so an index cannot be carried
    ''' between the two lists. Input n stop is at 5 + n. Sensor s high stop is at 10 + 2(s − 1),
    ''' with the low stop one after it. Sensor s high warning is at 14 + 2(s − 1), with the low
    ''' warning one after it, so sensor 2 low warning is 17.
    ''' </summary>
    Public RPU560_OutputB_C = {"00 未使用", "01 主控失效输出", "02 公共报警输出", "03 模块正常工作输出", "04 超速停机", _
                        "05 紧急停机输出", "06 输入口1停机", "07 输入口2停机", "08 输入口3停机", "09 输入口4停机", _
                        "10 传感器1高停机", "11 传感器1低停机", "12 传感器2高停机", "13 传感器2低停机", "14 传感器1高警告", _
                        "15 传感器1低警告", "16 传感器2高警告", "17 传感器2低警告"}
    ''' <summary>
    ''' Same 18 positions as RPU560_OutputB_C; for example, Input 4 Stop is at 5 + 4 = 09.
    ''' </summary>
    Public RPU560_OutputB_E = {"00 No Used", "01 HMC9000 Com Fail", "02 Common Alarm", "03 Module Normal Run", "04 Over Speed", _
                        "05 Emergency Stop", "06 Input 1 Stop", "07 Input 2 Stop", "08 Input 3 Stop", "09 Input 4 Stop", _
                        "10 Sensor 1 High Stop", "11 Sensor 1 Low Stop", "12 Sensor 2 High Stop", "13 Sensor 2 Low Stop", "14 Sensor 1 High Warn", _
                        "15 Sensor 1 Low Warn", "16 Sensor 2 High Warn", "17 Sensor 2 Low Warn"}
    ''' <summary>
    ''' Same length as RPU560_Output_C, with only 00, 04 and 06 filled and all other slots reserved.
    ''' The two indices that carry a function here mean the same thing in both lists.
    ''' </summary>
    Public RPU560_OutputA_C = {"00 未使用", "01 保留", "02 保留", "03 保留", "04 公共报警输出", _
                        "05 保留", "06 超速停机", "07 保留", "08 保留", _
                        "09 保留", "10 保留"}
    Public RPU560_OutputA_E = {"00 No Used", "01 Reserved", "02 Reserved", "03 Reserved", "04 Common Alarm", _
                        "05 Reserved", "06 Over Speed", "07 Reserved", "08 Reserved", _
                        "09 Reserved", "10 Reserved"}
    ''' <summary>
    ''' Relay closing condition: index 0 closes while the function is inactive, index 1 while it is
    ''' active. The English list names these Invalid and Valid at the same positions.
    ''' </summary>
    Public Av_C = {"无效时闭合", "有效时闭合"}
    Public Av_E = {"Invalid", "Valid"}

    '模拟量报警
    Public AIN16SensorType_C = {"不使用", "压力传感器", "温度传感器", "K型热电偶"}
    ''' <summary>
    ''' Sensor types for the AIN16 module: index 0 unused, 1 pressure, 2 temperature, 3 K-type
    ''' thermocouple. The first three positions match SensorType, AIN8SensorType and
    ''' RPU560BSensorType, but index 3 differs among these lists, so a stored 3 names a different
    ''' sensor depending on the list it came from.
    ''' </summary>
    Public AIN16SensorType_E = {"Not Used", "Oil Pressure Sensor", "Temperature Sensor", "K Type Thermocouple"}
    ''' <summary>
    ''' Same four entries, in the same order, as RPU560BSensorType_C; index 3 is a level sensor.
    ''' </summary>
    Public SensorType_C = {"不使用", "压力传感器", "温度传感器", "液位传感器"}
    Public SensorType_E = {"Not Used", "Oil Pressure Sensor", "Temperature Sensor", "Fuel Level Sensor"}
    ''' <summary>
    ''' Only two actions, none and warning, at indices 0 and 1. Action_C places warning at index 2,
    ''' so index 1 here corresponds to index 2 there, and only index 0 lines up directly.
    ''' </summary>
    Public SensorAlarm_C = {"无动作", "警告"}
    Public SensorAlarm_E = {"None", "Warn"}
    ''' <summary>
    ''' Electrical kind of a sensor channel: index 0 resistive, 1 voltage, 2 current.
    ''' </summary>
    Public SensorChannelType_C = {"电阻型", "电压型", "电流型"}
    Public SensorChannelType_E = {"Resistive", "Voltage", "Current"}
    ''' <summary>
    ''' Index 0 unused, 1 forward/reverse, 2 空车 (Empty in the English list). Input_C carries
    ''' separate forward, reverse and 空车 inputs at 036 to 038.
    ''' </summary>
    Public GearBoxState_C = {"不使用", "正车/倒车", "空车"}
    Public GearBoxState_E = {"Not Used", "Forward/Backward", "Empty"}
    ''' <summary>
    ''' Index 0 trips above a limit and index 1 below it. The same high-then-low order is used
    ''' inside the triples of Output106_C.
    ''' </summary>
    Public SensorAlarmType_C = {"上限报警", "下限报警"}
    Public SensorAlarmType_E = {"Upper Limit", "Lower Limit"}
    ''' <summary>
    ''' ECU sensor choices with their own numbering: 30 entries, 00 to 29, each number equal to its
    ''' index, with 22 to 29 reserved. This numbering does not match ECUDisplay_C. Coolant level is
    ''' 04 in both lists, but coolant pressure is 06 here and 05 there, and fuel consumption is 12
    ''' here and 19 there, so an index must be looked up in the list it was chosen from.
    ''' </summary>
    Public ECUSensor_C = {"00 不使用", "01 滑油压力", "02 冷却液温度", "03 机油温度", "04 冷却液位", _
                        "05 机油温度", "06 冷却液压力", "07 燃油压力", "08 燃油温度", "09 进气口温度", _
                        "10 排气口温度", "11 涡轮压力", "12 燃油消耗", "13 累计燃油消耗", "14 左排气温度", _
                        "15 右排气温度", "16 低温冷却水温度", "17 低温冷却水压力", "18 负载百分比", "19 ECU温度", _
                        "20 海水压力", "21 扭矩百分比", "22 保留", "23 保留", "24 保留", "25 保留", _
                        "26 保留", "27 保留", "28 保留", "29 保留"}
    ''' <summary>
    ''' Index 18 is Load Rate and 21 is Torque Percentage here, while ECUDisplay_E has Load at 15
    ''' and Torque Percent at 18.
    ''' </summary>
    Public ECUSensor_E = {"00 No Used", "01 Lub. Oil Press.", "02 Coolant Temp.", "03 Engine Oil Temp.", "04 Coolant Level", _
                        "05 Engine Oil Temp.", "06 Coolant Pressure", "07 Fuel Pressure", "08 Fuel Temp.", "09 Inlet Temp.", _
                        "10 Outlet Temp.", "11 Turbine Pressure", "12 Fuel Comsumption", "13 Total Fuel Comsump.", "14 Left Exhaust Temp.", _
                        "15 Right Exhaust Temp.", "16 Low Cooling Water Temp.", "17 Low Cooling Water Press.", "18 Load Rate", "19 ECU Temp.", _
                        "20 Sea Water Pressure", "21 Torque Percentage", "22 Reserved", "23 Reserved", "24 Reserved", "25 Reserved", _
                        "26 Reserved", "27 Reserved", "28 Reserved", "29 Reserved"}
    ''' <summary>
    ''' There are 158 entries, 000 to 157, and each prefix equals its index. SYDETIX sensor n sits
    ''' at 1 + n, so sensor 1 is 002 and sensor 10 is 011. AIN8 module m sensor s sits at 11 + 8 ×
    ''' (m − 1) + s, so module 2 sensor 1 is 020. AIN23 module 1 sensor s sits at 43 + s, module 2
    ''' sensor s at 67 + s, and AIN16M01 sensor s at 90 + s. The J1939 block from 115 to 148 follows
    ''' ECUDisplay_C entries 1 to 34 at index plus 114.
    ''' </summary>
    Public DiffAver_C = {"000 不使用", "001 SYDETIX转速", "002 SYDETIX传感器1", "003 SYDETIX传感器2", "004 SYDETIX传感器3", _
                        "005 SYDETIX传感器4", "006 SYDETIX传感器5", "007 SYDETIX传感器6", "008 SYDETIX传感器7", "009 SYDETIX传感器8", _
                        "010 SYDETIX传感器9", "011 SYDETIX传感器10", "012 AIN8模块1传感器1", "013 AIN8模块1传感器2", "014 AIN8模块1传感器3", _
                        "015 AIN8模块1传感器4", "016 AIN8模块1传感器5", "017 AIN8模块1传感器6", "018 AIN8模块1传感器7", "019 AIN8模块1传感器8", _
                        "020 AIN8模块2传感器1", "021 AIN8模块2传感器2", "022 AIN8模块2传感器3", "023 AIN8模块2传感器4", "024 AIN8模块2传感器5", _
                        "025 AIN8模块2传感器6", "026 AIN8模块2传感器7", "027 AIN8模块2传感器8", "028 保留", "029 保留", _
                        "030 保留", "031 保留", "032 保留", "033 保留", "034 保留", "035 保留", _
                        "036 保留", "037 保留", "038 保留", "039 保留", "040 保留", _
                        "041 保留", "042 保留", "043 保留", "044 AIN23模块1传感器1", "045 AIN23模块1传感器2", _
                        "046 AIN23模块1传感器3", "047 AIN23模块1传感器4", "048 AIN23模块1传感器5", "049 AIN23模块1传感器6", "050 AIN23模块1传感器7", _
                        "051 AIN23模块1传感器8", "052 AIN23模块1传感器9", "053 AIN23模块1传感器10", "054 AIN23模块1传感器11", "055 AIN23模块1传感器12", "056 AIN23模块1传感器13", _
                        "057 AIN23模块1传感器14", "058 AIN23模块1传感器15", "059 AIN23模块1传感器16", "060 AIN23模块1传感器17", "061 AIN23模块1传感器18", "062 AIN23模块1传感器19", _
                        "063 AIN23模块1传感器20", "064 AIN23模块1传感器21", "065 AIN23模块1传感器22", "066 AIN23模块1传感器23", "067 保留", _
                        "068 AIN23模块2传感器1", "069 AIN23模块2传感器2", "070 AIN23模块2传感器3", "071 AIN23模块2传感器4", "072 AIN23模块2传感器5", _
                        "073 AIN23模块2传感器6", "074 AIN23模块2传感器7", "075 AIN23模块2传感器8", "076 AIN23模块2传感器9", "077 AIN23模块2传感器10", _
                        "078 AIN23模块2传感器11", "079 AIN23模块2传感器12", "080 AIN23模块2传感器13", "081 AIN23模块2传感器14", "082 AIN23模块2传感器15", _
                        "083 AIN23模块2传感器16", "084 AIN23模块2传感器17", "085 AIN23模块2传感器18", "086 AIN23模块2传感器19", "087 AIN23模块2传感器20", _
                        "088 AIN23模块2传感器21", "089 AIN23模块2传感器22", "090 AIN23模块2传感器23", "091 AIN16M01传感器1", "092 AIN16M01传感器2", _
                        "093 AIN16M01传感器3", "094 AIN16M01传感器4", "095 AIN16M01传感器5", "096 AIN16M01传感器6", "097 AIN16M01传感器7", _
                        "098 AIN16M01传感器8", "099 AIN16M01传感器9", "100 AIN16M01传感器10", "101 AIN16M01传感器11", "102 AIN16M01传感器12", _
                        "103 AIN16M01模拟量输出1", "104 AIN16M01模拟量输出2", "105 AIN16M01模拟量输出3", "106 RPU560B转速", "107 RPU560B传感器1", _
                        "108 RPU560B传感器2", "109 MIO14转速", "110 MIO14传感器1", "111 MIO14传感器2", "112 保留", _
                        "113 保留", "114 保留", "115 滑油压力(SPN 100)", "116 冷却液温度(SPN 110)", "117 滑油温度(SPN 175)", _
                        "118 冷却液液位(SPN 111)", "119 冷却液压力(SPN 109)", "120 燃油压力(SPN 94)", "121 燃油温度(SPN 174)", "122 进气口温度(SPN 105)", _
                        "123 排气口温度(SPN 173)", "124 涡轮压力(SPN 102)", "125 左排气温度(SPN 2433)", "126 右排气温度(SPN 2434)", "127 低温冷却水温度(SPN 52)", _
                        "128 低温冷却水压力(SPN 1203)", "129 负载百分比(SPN 92)", "130 ECU温度(SPN 1136)", "131 海水压力(SPN 2435)", "132 扭矩百分比(SPN 513)", _
                        "133 燃油消耗(SPN 183)", "134 累计燃油消耗(SPN 250)", "135 保留", "136 保留", "137 油门踏板位置(SPN 91)", _
                        "138 燃油滤压力差(SPN 95)", "139 滑油滤压力差(SPN 99)", "140 曲轴箱压力(SPN 101)", "141 进气压力(SPN 106)", "142 齿轮箱压力(SPN 127)", _
                        "143 轨压(SPN 157)", "144 运行小时(SPN 247)", "145 尿素液位(SPN 1761)", "146 尿素温度(SPN 3031)", "147 SCR前排温(SPN 4360)", _
                        "148 SCR后排温(SPN 4363)", "149 保留", "150 保留", "151 保留", "152 保留", _
                        "153 保留", "154 保留", "155 保留", "156 保留", "157 保留"}
    ''' <summary>
    ''' Mirrors DiffAver_C position for position, writing modules as AIN8-1, AIN23-2 and so on.
    ''' Because a source is selected by index, both lists keep the reserved runs, such as 028 to
    ''' 043, 067, 112 to 114 and 149 to 157, so the later module blocks stay at the same numbers.
    ''' </summary>
    Public DiffAver_E = {"000 Not Used", "001 SYDETIX Speed", "002 SYDETIX Sensor1", "003 SYDETIX Sensor2", "004 SYDETIX Sensor3", _
                        "005 SYDETIX Sensor4", "006 SYDETIX Sensor5", "007 SYDETIX Sensor6", "008 SYDETIX Sensor7", "009 SYDETIX Sensor8", _
                        "010 SYDETIX Sensor9", "011 SYDETIX Sensor10", "012 AIN8-1 Sensor1", "013 AIN8-1 Sensor2", "014 AIN8-1 Sensor3", _
                        "015 AIN8-1 Sensor4", "016 AIN8-1 Sensor5", "017 AIN8-1 Sensor6", "018 AIN8-1 Sensor7", "019 AIN8-1 Sensor8", _
                        "020 AIN8-2 Sensor1", "021 AIN8-2 Sensor2", "022 AIN8-2 Sensor3", "023 AIN8-2 Sensor4", "024 AIN8-2 Sensor5", _
                        "025 AIN8-2 Sensor6", "026 AIN8-2 Sensor7", "027 AIN8-2 Sensor8", "028 Reserved", "029 Reserved", _
                        "030 Reserved", "031 Reserved", "032 Reserved", "033 Reserved", "034 Reserved", "035 Reserved", _
                        "036 Reserved", "037 Reserved", "038 Reserved", "039 Reserved", "040 Reserved", _
                        "041 Reserved", "042 Reserved", "043 Reserved", "044 AIN23-1 Sensor1", "045 AIN23-1 Sensor2", _
                        "046 AIN23-1 Sensor3", "047 AIN23-1 Sensor4", "048 AIN23-1 Sensor5", "049 AIN23-1 Sensor6", "050 AIN23-1 Sensor7", _
                        "051 AIN23-1 Sensor8", "052 AIN23-1 Sensor9", "053 AIN23-1 Sensor10", "054 AIN23-1 Sensor11", "055 AIN23-1 Sensor12", "056 AIN23-1 Sensor13", _
                        "057 AIN23-1 Sensor14", "058 AIN23-1 Sensor15", "059 AIN23-1 Sensor16", "060 AIN23-1 Sensor17", "061 AIN23-1 Sensor18", "062 AIN23-1 Sensor19", _
                        "063 AIN23-1 Sensor20", "064 AIN23-1 Sensor21", "065 AIN23-1 Sensor22", "066 AIN23-1 Sensor23", "067 Reserved", _
                        "068 AIN23-2 Sensor1", "069 AIN23-2 Sensor2", "070 AIN23-2 Sensor3", "071 AIN23-2 Sensor4", "072 AIN23-2 Sensor5", _
                        "073 AIN23-2 Sensor6", "074 AIN23-2 Sensor7", "075 AIN23-2 Sensor8", "076 AIN23-2 Sensor9", "077 AIN23-2 Sensor10", _
                        "078 AIN23-2 Sensor11", "079 AIN23-2 Sensor12", "080 AIN23-2 Sensor13", "081 AIN23-2 Sensor14", "082 AIN23-2 Sensor15", _
                        "083 AIN23-2 Sensor16", "084 AIN23-2 Sensor17", "085 AIN23-2 Sensor18", "086 AIN23-2 Sensor19", "087 AIN23-2 Sensor20", _
                        "088 AIN23-2 Sensor21", "089 AIN23-2 Sensor22", "090 AIN23-2 Sensor23", "091 AIN16M01 Sensor1", "092 AIN16M01 Sensor2", _
                        "093 AIN16M01 Sensor3", "094 AIN16M01 Sensor4", "095 AIN16M01 Sensor5", "096 AIN16M01 Sensor6", "097 AIN16M01 Sensor7", _
                        "098 AIN16M01 Sensor8", "099 AIN16M01 Sensor9", "100 AIN16M01 Sensor10", "101 AIN16M01 Sensor11", "102 AIN16M01 Sensor12", _
                        "103 AIN16M01 Output1", "104 AIN16M01 Output2", "105 AIN16M01 Output3", "106 RPU560B Speed", "107 RPU560B Sensor1", _
                        "108 RPU560B Sensor2", "109 MIO14 Speed", "110 MIO14 Sensor1", "111 MIO14 Sensor2", "112 Reserved", _
                        "113 Reserved", "114 Reserved", "115 Oil Press.(SPN 100)", "116 Coolant Temp.(SPN 110)", "117 Oil Temp.(SPN 175)", _
                        "118 oolant Level(SPN 111)", "119 Coolant Press.(SPN 109)", "120 Fuel Press.(SPN 94)", "121 Fuel Temp.(SPN 174)", "122 Intake Temp(SPN 105)", _
                        "123 Exhaust Temp(SPN 173)", "124 Turbine Press.(SPN 102)", "125 Left EXH.(SPN 2433)", "126 Right EXH.(SPN 2434)", "127 Low Coo.Temp.(SPN 52)", _
                        "128 Low Coo.Press.(SPN 1203)", "129 Load(SPN 92)", "130 ECU Temp.(SPN 1136)", "131 Sea Press.(SPN 2435)", "132 Torque Percent(SPN 513)", _
                        "133 Fuel Expend(SPN 183)", "134 Total Expend(SPN 250)", "135 Reserved", "136 Reserved", "137 Pedal Position(SPN 91)", _
                        "138 Fuel Filter Diff(SPN 95)", "139 Oil Filter Diff(SPN 99)", "140 Crankcase Press.(SPN 101)", "141 Air Inlet Press.(SPN 106)", "142 Gear Press.(SPN 127)", _
                        "143 Inj Meter Rail(SPN 157)", "144 Engine Hours(SPN 247)", "145 SCRTank Level(SPN 1761)", "146 SCRTank Temp(SPN 3031)", "147 EXH Temp.Before(SPN 4360)", _
                        "148 EXH Temp.After(SPN 4363)", "149 Reserved", "150 Reserved", "151 Reserved", "152 Reserved", _
                        "153 Reserved", "154 Reserved", "155 Reserved", "156 Reserved", "157 Reserved"}
    ''' <summary>
    ''' Five sensor types for the AIN8 module. Indices 0 to 2 match SensorType_C, while 3 and 4 are
    ''' excitation voltage and excitation current, which no other sensor-type list here offers.
    ''' </summary>
    Public AIN8SensorType_C = {"不使用", "压力传感器", "温度传感器", "励磁电压", "励磁电流"}
    Public AIN8SensorType_E = {"Not Used", "Oil Pressure Sensor", "Temperature Sensor", "Excitation Voltage", "Excitation Current"}
    ''' <summary>
    ''' Identical to SensorType_C in content and order.
    ''' </summary>
    Public RPU560BSensorType_C = {"不使用", "压力传感器", "温度传感器", "液位传感器"}
    Public RPU560BSensorType_E = {"Not Used", "Oil Pressure Sensor", "Temperature Sensor", "Fuel Level Sensor"}
    ''' <summary>
    ''' Temperature units: index 0 is Celsius and 1 is Fahrenheit. The unit lists have no _C or _E
    ''' split, so these symbols are shared by both languages.
    ''' </summary>
    Public UnitT = {"°C", "°F"}
    ''' <summary>
    ''' Pressure units in the same order as OilUnit_C, whose labels start with the index: index 1 is
    ''' Bar in both lists.
    ''' </summary>
    Public UnitP = {"kPa", "Bar", "Psi"}
    ''' <summary>
    ''' A single entry, so 0 is the only valid index.
    ''' </summary>
    Public UnitL = {"%"}
    ''' <summary>
    ''' Text equals index here ("0" at index 0), while Theme_C shows the index plus one, so a value
    ''' cannot be moved between the two lists without a shift.
    ''' </summary>
    Public ThemeChoose = {"0", "1", "2"}
    ''' <summary>
    ''' Curve or sender choices for a temperature input: 16 entries numbered 0 to 15 without leading
    ''' zeros, each number equal to its index. Index 2 is the custom resistance curve and 12 is the
    ''' 4-20 mA input, the same positions used by Percentage_C and K_type_C. K_type_C differs from
    ''' this list only at index 5.
    ''' </summary>
    Public Temperature_C = {"0 不使用", "1 PT100", "2 自定义电阻曲线", "3 VDO", "4 CURTIS", _
                        "5 VOLVO-EC", "6 DATCON", "7 SGX", "8 SGD", "9 SGH", _
                        "10 保留", "11 保留", "12 4-20mA", "13 保留", "14 保留", _
                        "15 保留"}
    ''' <summary>
    ''' Same 16 positions as Temperature_C. Index 1 is PT100 here and in K_type_E, whereas
    ''' Pressure_E puts 4-20mA at index 1.
    ''' </summary>
    Public Temperature_E = {"0 Not Used", "1 PT100", "2 Custom Res Curve", "3 VDO", "4 CURTIS", _
                        "5 VOLVO-EC", "6 DATCON", "7 SGX", "8 SGD", "9 SGH", _
                        "10 Reserved", "11 Reserved", "12 4-20mA", "13 Reserved", "14 Reserved", _
                        "15 Reserved"}
    ''' <summary>
    ''' Pressure sender choices: 16 entries, each number equal to its index. Unlike the temperature
    ''' and percentage lists, 4-20 mA sits at 1 rather than 12. Only this list has a custom voltage
    ''' curve (13) and a 0.5 V to 4.5 V input (14), so one index can name different senders in
    ''' different lists.
    ''' </summary>
    Public Pressure_C = {"0 不使用", "1 4-20mA", "2 自定义电阻曲线", "3 VDO 10Bar", "4 CURTIS", _
                        "5 VOLVO-EC", "6 DATCON 10Bar", "7 SGX", "8 SGD", "9 SGH", _
                        "10 保留", "11 保留", "12 保留", "13 自定义电压曲线", "14 0.5V-4.5V电压型", _
                        "15 保留"}
    ''' <summary>
    ''' Indices 3 and 6 carry the 10 Bar range in their labels, unlike the plain VDO and DATCON
    ''' entries at the same indices of Temperature_E.
    ''' </summary>
    Public Pressure_E = {"0 Not Used", "1 4-20mA", "2 Custom Res Curve", "3 VDO 10Bar", "4 CURTIS", _
                        "5 VOLVO-EC", "6 DATCON 10Bar", "7 SGX", "8 SGD", "9 SGH", _
                        "10 Reserved", "11 Reserved", "12 Reserved", "13 Custom Volt. Curve", "14 0.5V-4.5V", _
                        "15 Reserved"}
    ''' <summary>
    ''' Percentage sender choices with most slots reserved: only 0, 2, 3, 4 and 12 are assigned. SGD
    ''' and SGH sit at 3 and 4 here but at 8 and 9 in the temperature and pressure lists.
    ''' </summary>
    Public Percentage_C = {"0 不使用", "1 保留", "2 自定义电阻曲线", "3 SGD", "4 SGH", _
                        "5 保留", "6 保留", "7 保留", "8 保留", "9 保留", _
                        "10 保留", "11 保留", "12 4-20mA", "13 保留", "14 保留", _
                        "15 保留"}
    ''' <summary>
    ''' Index 1 is reserved here, so the 4-20mA choice that Pressure_E offers at index 1 appears
    ''' only at 12 in this list.
    ''' </summary>
    Public Percentage_E = {"0 Not Used", "1 Reserved", "2 Custom Res Curve", "3 SGD", "4 SGH", _
                        "5 Reserved", "6 Reserved", "7 Reserved", "8 Reserved", "9 Reserved", _
                        "10 Reserved", "11 Reserved", "12 4-20mA", "13 Reserved", "14 Reserved", _
                        "15 Reserved"}
    ''' <summary>
    ''' Same layout as Temperature_C except index 5, which selects the K-type scale instead of
    ''' VOLVO-EC. A stored 5 therefore changes meaning if a channel moves between the two lists.
    ''' </summary>
    Public K_type_C = {"0 不使用", "1 PT100", "2 自定义电阻曲线", "3 VDO", "4 CURTIS", _
                        "5 K分度", "6 DATCON", "7 SGX", "8 SGD", "9 SGH", _
                        "10 保留", "11 保留", "12 4-20mA", "13 保留", "14 保留", _
                        "15 保留"}
    Public K_type_E = {"0 Not Used", "1 PT100", "2 Custom Res Curve", "3 VDO", "4 CURTIS", "5 K分度", "6 DATCON", "7 SGX", _
                       "8 SGD", "9 SGH", "10 Reserved", "11 Reserved", "12 4-20mA", "13 Reserved", "14 Reserved", "15 Reserved"}
    '文本仓
    Public info_Text_C = {"通讯失败!", "读取数据失败!", "写入数据失败!", "文件类型错误!", "打开文件时出错!",
                       "提示", "警告", "错误", "读取配置完成!", "模块配置写入完成!",
                       "通讯故障", "已连接", _
                       "此次操作将会从模块中彻底删除所" & vbCrLf & "有的事件日志,你确信这样做吗?",
                       "字符不存在,请选用其它字符!", "误差太大,不能写入!", " 警 告 报 警",
                       " 停 机 报 警", " 跳 闸 停 机", "关于", "同样的设置已经存在输入口", _
                       "确认将配置写入模块?非专业人员请勿操作!", "清除历史记录失败",
                       "清除历史记录成功", "读取配置数据错误", "初始化配置文件不存在,请与厂家联系!", "修改", "的默认配置后再重新起动!", "初始化错误", "保存", "文件保存成功!", "文件不存在", _
                       "缺少字库文件,请与厂家联系!", "保存历史记录成功", _
                       "没有要保存的内容", "此次操作将新建模块,你确信这样做吗?", "密码输入不一致!",
                        "密码错误或无权操作!", "跳闸不停机", "字库不正确,请与厂家联系!",
                        "确定要取消?", "读历史记录成功", "读历史记录失败", _
                        "开停机事件", "停机报警", "跳闸停机报警", "网络检测失败!", " 分 闸 报 警", "输入显示内容,如：温度高警告", "输入站点信息,如：北城区2号机组.", "你确信要退出吗?", _
                        "输入传感器名称,如：温度传感器2", "已经打开此程序!", "打印完毕!", "打印发生错误!", "用户自定标签中存在以下新的字符,您可以通过USB连接后写入，或者您选择其它字符代替", _
                        "输入显示内容,如：维护时间到", "输入输出备注,如：预热控制", "请选择正确的控制器型号", "确定传感器公共端是否已接地!", "文件错误,请与厂家联系", _
                        "该型号控制器的测试软件尚未上传,请通知厂商添加!", "网络连接超时!", "输入显示内容,如：母排合闸失败", "跳闸报警", "模块状态", _
                        "输入控制器描述", "确定删除该曲线吗?", "请输入曲线名称", "该点的X坐标值不能小于前一个坐标点", "确定删除吗?", _
                       "PLC只能通过USB连接后写入", "通讯已连接，是否读取配置?", "(自定义)", "确定要读取配置吗?", "请重新设置", _
                       "同样的设置已经存在DIN16-1输入口", "同样的设置已经存在DIN16-2输入口", "警告报警事件", _
                        "HMP300和AIN8报警", "PLC报警", "卸载报警", "报警"}

    ''' <summary>
    ''' Message and caption texts, paired with info_Text_C; both hold 82 entries. No entry carries a
    ''' number, so an entry is known only by its position: an insertion must go at the same place in
    ''' both lists, or every later message shifts. Index 0 is the communication-failure message, and
    ''' 5, 6 and 7 are the Info, Warn and Error captions. An entry joined with &amp; vbCrLf stays
    ''' one element with a line break inside. Entries 25 and 26 are fragments that read as parts of
    ''' one sentence.
    ''' </summary>
    Public info_Text_E = {"The communication failure!", "Read data failure!", "The download data failure!", "Document type mistake!", "Open the document come amiss!",
                         "Info", "Warn", "Error", "The data reads to complete!", "The data writes in to complete!",
                         "COM Err", "COM OK", _
                         "This time operation will from delete all " & vbCrLf & "clearance logs thoroughly in the module, " & vbCrLf & "do you make sure to do like this?",
                         "Character does not exist, please choose other characters!", "The error is too big so it can not write!", " WARNING",
                         " SHUTDOWN", " ELRCTRICAL TRIP", "About", "The options of the same hases already exist to input.", _
                         "You make sure config to write in the module? " & vbCrLf & "The not professional personnel pleases not the operation!", "Clear eventLog failure!",
                         "Clear eventLog complete!", "Read config data failure!", "The config docunment doesn't exist,please contact the manufacturer!", "After Modify", "Default config restart!", "Initialize err", "Save", "Save complete!", "The document doesn't exist", _
                         "The GB document doesn't exist,please contact the manufacturer!", "Save eventLog complete", _
                         "Nothing to save!", "This operation will make new module,do you make sure to do like this?", "Two input anticoincidence!",
                         "The password err or no power to operate!", "Trip not Stop", "The fonts err,please contact the manufacturer!",
                         "Are you make sure to cancel?", "Read event log complete!", "Read event log failure!", _
                         "Start Stop", "Shutdowm Alarm", "Electrical trip alarm", "Network detect is failed!", " ELRCTRICAL TRIP NOT SHUTDOWN", "Input display string as:High Tempreture Warn.", "Input description as:North Urban Area Generator Set Two.", "Do you make sure to exit the software?", _
                         "Input config sensor name as:Tempreture2.", "A previous instance of this application is already opened!", "Print Success!", "Print Error!", "User defined labels of the following new characters, you can write " & vbCrLf & "through USB connection, or you choose another character instead of.", _
                         "Input display string as:Maintenance Time.", "Input output remark,as:Preheat", "Please select the suitable model", "Ensure sensor COM was soundly grounded!", "File error,please contact the manufacturer", _
                         "The module's test software has not been upload yet.", "Network Timeout", "Enter remarks(e.g. Bus Closed Failure).", "Trip Alarm", "Module Status", _
                         "Input display string", "Confirmed to delete?", "Please input curve name", "X coordinate value of the point is not less than the previous", "Confirmed to delete?", _
                       "PLC only can be written in via USB connection.", "Communication has been connected." & vbCrLf & "Read the configuration or not?", "(Custom)", "You make sure read the configuration?", "Please set again!", _
                       "The options of the same hases already exist to DIN16-1 input.", "The options of the same hases already exist to DIN16-2 input.", "WARNING", _
                        "HMP300 and AIN8 Alarm", "PLC Alarm", "Uninstall", "Alarm"}


    ''' <summary>
    ''' Engine run states in sequence order: 15 entries, from standby at 0, through normal running
    ''' at 9, to stop failure at 14. There is no number prefix, so a state is named by its position
    ''' only.
    ''' </summary>
    Public EngState_C = {"待机", "预热", "燃油输出", "起动", "起动间隔", "安全延时", "开机怠速", "高速暖机", "准备带载", "正常运行", "高速散热", "停机怠速", "得电停机", "等待停稳", "停机失败"}
    ''' <summary>
    ''' The stop-side states come after normal running: cooling down 10, stop idle 11, ETS hold 12,
    ''' waiting for stop 13, stop failure 14. Output_C and Output_E also carry an ETS hold output,
    ''' at 008.
    ''' </summary>
    Public EngState_E = {"Standby", "Pre-heating", "Fuel On", "Crank", "Crank Rest", "Safety On", "Start Idle", "Warming Up", "Wait For Load", "Working Order", "Cooling Down", "Stop Idle", "ETS Hold", "Wait For Stop", "Stop Failure"}
    ''' <summary>
    ''' Index 0 means no remote command, 1 start and 2 stop.
    ''' </summary>
    Public RemoteStartState_C = {"无", "开机", "停机"}
    Public RemoteStartState_E = {"No", "Start", "Stop"}
    ''' <summary>
    ''' Seven load-breaker states: 0 is open; the closing sequence is close delay (1), closed (2)
    ''' and close failure (3); the opening sequence is open delay (4), opened (5) and open failure
    ''' (6).
    ''' </summary>
    Public ATSState_C = {"负载断开", "负载合闸延时", "负载合闸", "负载合闸失败", "负载分闸延时", "负载分闸", "负载分闸失败"}
    Public ATSState_E = {"Close Load", "Wait Load Close", "Load Breaker Closed", "Fail To Close", "Wait Load Open", "Load Breaker Opend", "Fail To Open"}
    ''' <summary>
    ''' Panel key choices: 7 entries numbered 0 to 6, each number equal to its index. Index 0
    ''' assigns no key, and 5 and 6 are the local and remote mode keys.
    ''' </summary>
    Public Key_Output_C = {"0 不使用", "1 起动按键", "2 停机按键", "3 复位按键", "4 消音按键", _
                           "5 机旁模式按键", "6 遥控模式按键"}
    ''' <summary>
    ''' Same seven positions as Key_Output_C, with index 0 meaning no key is assigned.
    ''' </summary>
    Public Key_Output_E = {"0 No Used", "1 Start Key", "2 Stop Key", "3 Closed Key", "4 Silencer Key", _
                           "5 Locale Mode Key", "6 Remote Mode Key"}
    ''' <summary>
    ''' Same length and first five entries as Key_Output_C, with 5 and 6 reserved. A stored 0 to 4
    ''' means the same key in both lists, while 5 or 6 has no key here.
    ''' </summary>
    Public Key_Output_9000A_C = {"0 不使用", "1 起动按键", "2 停机按键", "3 复位按键", "4 消音按键", "5 保留", "6 保留"}
    Public Key_Output_9000A_E = {"0 No Used", "1 Start Key", "2 Stop Key", "3 Closed Key", "4 Silencer Key", "5 Reserved", "6 Reserved"}
    ''' <summary>
    ''' Index 0 red, 1 green, 2 yellow.
    ''' </summary>
    Public LED_C = {"红灯", "绿灯", "黄灯"}
    Public LED_E = {"Red LED", "Green LED", "Yellow LED"}
    ''' <summary>
    ''' The text is the index plus one, so index 2 shows "3".
    ''' </summary>
    Public SPN_C = {"1", "2", "3"}
    ''' <summary>
    ''' Each label starts with its own index and a colon, "0:kPa" through "2:Psi", in the same order
    ''' as UnitP.
    ''' </summary>
    Public OilUnit_C = {"0:kPa", "1:Bar", "2:Psi"}
    ''' <summary>
    ''' Index 0 selects self-check mode 1 and index 1 selects mode 2.
    ''' </summary>
    Public SelfCheckType_C = {"自检模式1", "自检模式2"}
    Public SelfCheckType_E = {"Self-Check Type1", "Self-Check Type2"}

    '110报警
    Public ExhaustFlapAct_C = {"0:警告", "1:报警停机"}
    ''' <summary>
    ''' Two actions, each label starting with its index: 0 warns and 1 shuts down. Output_C has
    ''' exhaust-flap open, close and fault outputs at 083, 084 and 089.
    ''' </summary>
    Public ExhaustFlapAct_E = {"0:Warn", "1:Shutdown"}
    ''' <summary>
    ''' Index 0 is the main protection mode and 1 is the standby protection mode.
    ''' </summary>
    Public RPU560_Mode_C = {"主用保护模式", "备用保护模式"}
    Public RPU560_Mode_E = {"Main protected mode", "Standby protected mode"}
    '输出口通讯报
    Public Output_HMP300_C = {"00 公共报警", "01 公共警告报警", "02 公共跳闸报警", "03 公共跳闸报警", "04 发电欠压跳闸报警", _
                              "05 发电缺相跳闸报警", "06 发电逆相序跳闸报警", "07 发电过频跳闸报警", "08 发电过频跳闸报警", "09 发电过流跳闸报警", _
                              "10 保留", "11 发电过功率跳闸报警", "12 保留", "13 发电逆功率跳闸报警", "14 发电过压警告", _
                              "15 发电欠压警告报警", "16 保留", "17 保留", "18 发电过频警告报警", "19 发电过频警告报警", _
                              "20 保留", "21 发电过流警告", "22 保留", "23 发电过功率警告", "24 保留", _
                              "25 发电逆功率警告", "26 自定义输出1", "27 自定义输出2", "28 自定义输出3", "29 自定义输出4"}
    ''' <summary>
    ''' HMP300 output functions: 30 entries, 00 to 29, each number equal to its index. Entries 26 to
    ''' 29 are custom outputs 1 to 4, so custom output n is at 25 + n. Entries 10, 12, 16, 17, 20,
    ''' 22 and 24 are reserved.
    ''' </summary>
    Public Output_HMP300_E = {"00 公共报警", "01 公共警告报警", "02 公共跳闸报警", "03 公共跳闸报警", "04 发电欠压跳闸报警", _
                              "05 发电缺相跳闸报警", "06 发电逆相序跳闸报警", "07 发电过频跳闸报警", "08 发电过频跳闸报警", "09 发电过流跳闸报警", _
                              "10 保留", "11 发电过功率跳闸报警", "12 保留", "13 发电逆功率跳闸报警", "14 发电过压警告", _
                              "15 发电欠压警告报警", "16 保留", "17 保留", "18 发电过频警告报警", "19 发电过频警告报警", _
                              "20 保留", "21 发电过流警告", "22 保留", "23 发电过功率警告", "24 保留", _
                              "25 发电逆功率警告", "26 自定义输出1", "27 自定义输出2", "28 自定义输出3", "29 自定义输出4"}
    ''' <summary>
    ''' Sixteen entries numbered 00 to 15. Entries 00 to 06 are warnings and 07 is the
    ''' phase-sequence alarm; 08 to 15 are trip alarms.
    ''' </summary>
    Public OutputA_HMP300_C = {"00 过压警告报警", "01 过压警告报警", "02 过频警告报警", "03 欠频警告报警", "04 欠频警告报警", "05 过流警告", "06 逆功率警告", "07 逆相序报警", "08 过压跳闸报警", "09 欠压跳闸报警", "10 过频跳闸报警", _
                               "11 欠频跳闸报警", "12 过功率跳闸报警", "13 过流跳闸报警", "14 逆功率跳闸报警", "15 缺相跳闸报警"}
    Public OutputA_HMP300_E = {"00 过压警告报警", "01 过压警告报警", "02 过频警告报警", "03 欠频警告报警", "04 欠频警告报警", "05 过流警告", "06 逆功率警告", "07 逆相序报警", "08 过压跳闸报警", "09 欠压跳闸报警", "10 过频跳闸报警", _
                              "11 欠频跳闸报警", "12 过功率跳闸报警", "13 过流跳闸报警", "14 逆功率跳闸报警", "15 缺相跳闸报警"}
    ''' <summary>
    ''' Same 16 entries in the same order as OutputA_HMP300_C, so an index means the same protection
    ''' function in either list.
    ''' </summary>
    Public OutputB_HMP300_C = {"00 过压警告报警", "01 过压警告报警", "02 过频警告报警", "03 欠频警告报警", "04 欠频警告报警", "05 过流警告", "06 逆功率警告", "07 逆相序报警", "08 过压跳闸报警", "09 欠压跳闸报警", "10 过频跳闸报警", _
                              "11 欠频跳闸报警", "12 过功率跳闸报警", "13 过流跳闸报警", "14 逆功率跳闸报警", "15 缺相跳闸报警"}
    Public OutputB_HMP300_E = {"00 过压警告报警", "01 过压警告报警", "02 过频警告报警", "03 欠频警告报警", "04 欠频警告报警", "05 过流警告", "06 逆功率警告", "07 逆相序报警", "08 过压跳闸报警", "09 欠压跳闸报警", "10 过频跳闸报警", _
                               "11 欠频跳闸报警", "12 过功率跳闸报警", "13 过流跳闸报警", "14 逆功率跳闸报警", "15 缺相跳闸报警"}

    ''' <summary>
    ''' 57 entries, 000 to 056, each number equal to its index. Sensor n is at index n for sensors 1
    ''' to 8, and 009 to 056 are reserved. Index 0 is not used here, whereas in ChannelSelect_C
    ''' index 0 is already sensor 1, so converting between the two lists needs a shift of one.
    ''' </summary>
    Public WTS_GL_9000A_C = {"000 不使用", "001 传感器1", "002 传感器2", "003 传感器3", "004 传感器4", _
                                 "005 传感器5", "006 传感器6", "007 传感器7", "008 传感器8", "009 保留", _
                                 "010 保留", "011 保留", "012 保留", "013 保留", "014 保留", _
                                 "015 保留", "016 保留", "017 保留", "018 保留", "019 保留", _
                                 "020 保留", "021 保留", "022 保留", "023 保留", "024 保留", _
                                 "025 保留", "026 保留", "027 保留", "028 保留", "029 保留", _
                                 "030 保留", "031 保留", "032 保留", "033 保留", "034 保留", _
                                 "035 保留", "036 保留", "037 保留", "038 保留", "039 保留", _
                                 "040 保留", "041 保留", "042 保留", "043 保留", "044 保留", _
                                 "045 保留", "046 保留", "047 保留", "048 保留", "049 保留", _
                                 "050 保留", "051 保留", "052 保留", "053 保留", "054 保留", _
                                 "055 保留", "056 保留"}
    Public WTS_GL_9000A_E = {"000 Not Used", "001 Sensor 1", "002 Sensor 2", "003 Sensor 3", "004 Sensor 4", _
                                 "005 Sensor 5", "006 Sensor 6", "007 Sensor 7", "008 Sensor 8", "009 Reserved", _
                                 "010 Reserved", "011 Reserved", "012 Reserved", "013 Reserved", "014 Reserved", _
                                 "015 Reserved", "016 Reserved", "017 Reserved", "018 Reserved", "019 Reserved", _
                                 "020 Reserved", "021 Reserved", "022 Reserved", "023 Reserved", "024 Reserved", _
                                 "025 Reserved", "026 Reserved", "027 Reserved", "028 Reserved", "029 Reserved", _
                                 "030 Reserved", "031 Reserved", "032 Reserved", "033 Reserved", "034 Reserved", _
                                 "035 Reserved", "036 Reserved", "037 Reserved", "038 Reserved", "039 Reserved", _
                                 "040 Reserved", "041 Reserved", "042 Reserved", "043 Reserved", "044 Reserved", _
                                 "045 Reserved", "046 Reserved", "047 Reserved", "048 Reserved", "049 Reserved", _
                                 "050 Reserved", "051 Reserved", "052 Reserved", "053 Reserved", "054 Reserved", _
                                 "055 Reserved", "056 Reserved"}
    ''' <summary>
    ''' The first nine entries of WTS_GL_9000A_C, without the reserved tail and with two-digit
    ''' numbers. Index n is sensor n in both lists, so a value from 0 to 8 reads the same in either.
    ''' </summary>
    Public OPS_GL_9000A_C = {"00 不使用", "01 传感器1", "02 传感器2", "03 传感器3", "04 传感器4", _
                                 "05 传感器5", "06 传感器6", "07 传感器7", "08 传感器8"}
    Public OPS_GL_9000A_E = {"00 Not Used", "01 Sensor 1", "02 Sensor 2", "03 Sensor 3", "04 Sensor 4", _
                                 "05 Sensor 5", "06 Sensor 6", "07 Sensor 7", "08 Sensor 8"}

    ''' <summary>
    ''' Alarm sources: 576 entries, 000 to 575, each number equal to its index, mostly in triples of
    ''' high, low and open. Built-in sensor n (1 to 10) starts at 3(n − 1), so sensor 4 high is 009.
    ''' Inputs 1 to 18 sit at 31 + n. Sensor average k starts at 52 + 3k. AIN8 module m sensor s
    ''' starts at 64 + 24(m − 1) + 3(s − 1), so module 2 sensor 1 high is 088. Expansion 1 and 2
    ''' inputs sit at 159 + n and 175 + n, and PLC n at 191 + n.
    ''' </summary>
    Public Output106_C = {"000 传感器1高", "001 传感器1低", "002 传感器1开路", "003 传感器2高", "004 传感器2低", _
                           "005 传感器2开路", "006 传感器3高", "007 传感器3低", "008 传感器3开路", "009 传感器4高", _
                           "010 传感器4低", "011 传感器4开路", "012 传感器5高", "013 传感器5低", "014 传感器5开路", _
                           "015 传感器6高", "016 传感器6低", "017 传感器6开路", "018 传感器7高", "019 传感器7低", _
                           "020 传感器7开路", "021 传感器8高", "022 传感器8低", "023 传感器8开路", "024 传感器9高", _
                           "025 传感器9低", "026 传感器9开路", "027 传感器10高", "028 传感器10低", "029 传感器10开路", _
                           "030 保留", "031 保留", "032 输入口1", "033 输入口2", "034 输入口3", _
                           "035 输入口4", "036 输入口5", "037 输入口6", "038 输入口7", "039 输入口8", _
                           "040 输入口9", "041 输入口10", "042 输入口11", "043 输入口12", "044 输入口13", _
                           "045 输入口14", "046 输入口15", "047 输入口16", "048 输入口17", "049 输入口18", _
                           "050 保留", "051 保留", "052 保留", "053 保留", "054 保留", _
                           "055 传感器平均值1高", "056 传感器平均值1低", "057 保留", "058 传感器平均值2高", "059 传感器平均值2低", _
                           "060 保留", "061 传感器平均值3高", "062 传感器平均值3低", "063 保留", "064 AIN8传感器1高(模块1)", _
                           "065 AIN8传感器1低(模块1)", "066 AIN8传感器1开路(模块1)", "067 AIN8传感器2高(模块1)", "068 AIN8传感器2低(模块1)", "069 AIN8传感器2开路(模块1)", _
                           "070 AIN8传感器3高(模块1)", "071 AIN8传感器3低(模块1)", "072 AIN8传感器3开路(模块1)", "073 AIN8传感器4高(模块1)", "074 AIN8传感器4低(模块1)", _
                           "075 AIN8传感器4开路(模块1)", "076 AIN8传感器5高(模块1)", "077 AIN8传感器5低(模块1)", "078 AIN8传感器5开路(模块1)", "079 AIN8传感器6高(模块1)", _
                           "080 AIN8传感器6低(模块1)", "081 AIN8传感器6开路(模块1)", "082 AIN8传感器7高(模块1)", "083 AIN8传感器7低(模块1)", "084 AIN8传感器7开路(模块1)", _
                           "085 AIN8传感器8高(模块1)", "086 AIN8传感器8低(模块1)", "087 AIN8传感器8开路(模块1)", "088 AIN8传感器1高(模块2)", "089 AIN8传感器1低(模块2)", _
                           "090 AIN8传感器1开路(模块2)", "091 AIN8传感器2高(模块2)", "092 AIN8传感器2低(模块2)", "093 AIN8传感器2开路(模块2)", "094 AIN8传感器3高(模块2)", _
                           "095 AIN8传感器3低(模块2)", "096 AIN8传感器3开路(模块2)", "097 AIN8传感器4高(模块2)", "098 AIN8传感器4低(模块2)", "099 AIN8传感器4开路(模块2)", _
                           "100 AIN8传感器5高(模块2)", "101 AIN8传感器5低(模块2)", "102 AIN8传感器5开路(模块2)", "103 AIN8传感器6高(模块2)", "104 AIN8传感器6低(模块2)", _
                           "105 AIN8传感器6开路(模块2)", "106 AIN8传感器7高(模块2)", "107 AIN8传感器7低(模块2)", "108 AIN8传感器7开路(模块2)", "109 AIN8传感器8高(模块2)", _
                           "110 AIN8传感器8低(模块2)", "111 AIN8传感器8开路(模块2)", "112 AIN8传感器1高(模块3)", "113 AIN8传感器1低(模块3)", "114 AIN8传感器1开路(模块3)", _
                           "115 AIN8传感器2高(模块3)", "116 AIN8传感器2低(模块3)", "117 AIN8传感器2开路(模块3)", "118 AIN8传感器3高(模块3)", "119 AIN8传感器3低(模块3)", _
                           "120 AIN8传感器3开路(模块3)", "121 AIN8传感器4高(模块3)", "122 AIN8传感器4低(模块3)", "123 AIN8传感器4开路(模块3)", "124 AIN8传感器5高(模块3)", _
                           "125 AIN8传感器5低(模块3)", "126 AIN8传感器5开路(模块3)", "127 AIN8传感器6高(模块3)", "128 AIN8传感器6低(模块3)", "129 AIN8传感器6开路(模块3)", _
                           "130 AIN8传感器7高(模块3)", "131 AIN8传感器7低(模块3)", "132 AIN8传感器7开路(模块3)", "133 AIN8传感器8高(模块3)", "134 AIN8传感器8低(模块3)", _
                           "135 AIN8传感器8开路(模块3)", "136 AIN8传感器1高(模块4)", "137 AIN8传感器1低(模块4)", "138 AIN8传感器1开路(模块4)", "139 AIN8传感器2高(模块4)", _
                           "140 AIN8传感器2低(模块4)", "141 AIN8传感器2开路(模块4)", "142 AIN8传感器3高(模块4)", "143 AIN8传感器3低(模块4)", "144 AIN8传感器3开路(模块4)", _
                           "145 AIN8传感器4高(模块4)", "146 AIN8传感器4低(模块4)", "147 AIN8传感器4开路(模块4)", "148 AIN8传感器5高(模块4)", "149 AIN8传感器5低(模块4)", _
                           "150 AIN8传感器5开路(模块4)", "151 AIN8传感器6高(模块4)", "152 AIN8传感器6低(模块4)", "153 AIN8传感器6开路(模块4)", "154 AIN8传感器7高(模块4)", _
                           "155 AIN8传感器7低(模块4)", "156 AIN8传感器7开路(模块4)", "157 AIN8传感器8高(模块4)", "158 AIN8传感器8低(模块4)", "159 AIN8传感器8开路(模块4)", _
                           "160 输入口1(扩展1)", "161 输入口2(扩展1)", "162 输入口3(扩展1)", "163 输入口4(扩展1)", "164 输入口5(扩展1)", _
                           "165 输入口6(扩展1)", "166 输入口7(扩展1)", "167 输入口8(扩展1)", "168 输入口9(扩展1)", "169 输入口10(扩展1)", _
                           "170 输入口11(扩展1)", "171 输入口12(扩展1)", "172 输入口13(扩展1)", "173 输入口14(扩展1)", "174 输入口15(扩展1)", _
                           "175 输入口16(扩展1)", "176 输入口1(扩展2)", "177 输入口2(扩展2)", "178 输入口3(扩展2)", "179 输入口4(扩展2)", _
                           "180 输入口5(扩展2)", "181 输入口6(扩展2)", "182 输入口7(扩展2)", "183 输入口8(扩展2)", "184 输入口9(扩展2)", _
                           "185 输入口10(扩展2)", "186 输入口11(扩展2)", "187 输入口12(扩展2)", "188 输入口13(扩展2)", "189 输入口14(扩展2)", _
                           "190 输入口15(扩展2)", "191 输入口16(扩展2)", "192 PLC1", "193 PLC2", "194 PLC3", _
                           "195 PLC4", "196 PLC5", "197 PLC6", "198 PLC7", "199 PLC8", _
                           "200 PLC9", "201 PLC10", "202 PLC11", "203 PLC12", "204 PLC13", _
                           "205 PLC14", "206 PLC15", "207 PLC16", "208 PLC17", "209 PLC18", _
                           "210 PLC19", "211 PLC20", "212 保留", "213 保留", "214 保留", _
                           "215 保留", "216 保留", "217 保留", "218 保留", "219 保留", _
                           "220 保留", "221 保留", "222 保留", "223 保留", "224 ECU自定义传感器1高", _
                           "225 ECU自定义传感器1低", "226 保留", "227 ECU自定义传感器2高", "228 ECU自定义传感器2低", "229 保留", _
                           "230 ECU自定义传感器3高", "231 ECU自定义传感器3低", "232 保留", "233 ECU自定义传感器4高", "234 ECU自定义传感器4低", _
                           "235 保留", "236 ECU自定义传感器5高", "237 ECU自定义传感器5低", "238 保留", "239 ECU自定义传感器6高", _
                           "240 ECU自定义传感器6低", "241 保留", "242 ECU自定义传感器7高", "243 ECU自定义传感器7低", "244 保留", _
                           "245 ECU自定义传感器8高", "246 ECU自定义传感器8低", "247 保留", "248 ECU自定义传感器9高", "249 ECU自定义传感器9低", _
                           "250 保留", "251 ECU自定义传感器10高", "252 ECU自定义传感器10低", "253 保留", "254 ECU自定义传感器11高", _
                           "255 ECU自定义传感器11低", "256 保留", "257 ECU自定义传感器12高", "258 ECU自定义传感器12低", "259 保留", _
                           "260 ECU自定义传感器13高", "261 ECU自定义传感器13低", "262 保留", "263 ECU自定义传感器14高", "264 ECU自定义传感器14低", _
                           "265 保留", "266 ECU自定义传感器15高", "267 ECU自定义传感器15低", "268 保留", "269 ECU自定义传感器16高", _
                           "270 ECU自定义传感器16低", "271 保留", "272 ECU自定义传感器17高", "273 ECU自定义传感器17低", "274 保留", _
                           "275 ECU自定义传感器18高", "276 ECU自定义传感器18低", "277 保留", "278 ECU自定义传感器19高", "279 ECU自定义传感器19低", _
                           "280 保留", "281 ECU自定义传感器20高", "282 ECU自定义传感器20低", "283 保留", "284 保留", _
                           "285 保留", "286 保留", "287 保留", "288 AIN23传感器1高", "289 AIN23传感器1低", _
                           "290 AIN23传感器1开路", "291 AIN23传感器2高", "292 AIN23传感器2低", "293 AIN23传感器2开路", "294 AIN23传感器3高", _
                           "295 AIN23传感器3低", "296 AIN23传感器3开路", "297 AIN23传感器4高", "298 AIN23传感器4低", "299 AIN23传感器4开路", _
                           "300 AIN23传感器5高", "301 AIN23传感器5低", "302 AIN23传感器5开路", "303 AIN23传感器6高", "304 AIN23传感器6低", _
                           "305 AIN23传感器6开路", "306 AIN23传感器7高", "307 AIN23传感器7低", "308 AIN23传感器7开路", "309 AIN23传感器8高", _
                           "310 AIN23传感器8低", "311 AIN23传感器8开路", "312 AIN23传感器9高", "313 AIN23传感器9低", "314 AIN23传感器9开路", _
                           "315 AIN23传感器10高", "316 AIN23传感器10低", "317 AIN23传感器10开路", "318 AIN23传感器11高", "319 AIN23传感器11低", _
                           "320 AIN23传感器11开路", "321 AIN23传感器12高", "322 AIN23传感器12低", "323 AIN23传感器12开路", "324 AIN23传感器13高", _
                           "325 AIN23传感器13低", "326 AIN23传感器13开路", "327 AIN23传感器14高", "328 AIN23传感器14低", "329 AIN23传感器14开路", _
                           "330 AIN23传感器15高", "331 AIN23传感器15低", "332 AIN23传感器15开路", "333 AIN23传感器16高", "334 AIN23传感器16低", _
                           "335 AIN23传感器16开路", "336 AIN23传感器17高", "337 AIN23传感器17低", "338 AIN23传感器17开路", "339 AIN23传感器18高", _
                           "340 AIN23传感器18低", "341 AIN23传感器18开路", "342 AIN23传感器19高", "343 AIN23传感器19低", "344 AIN23传感器19开路", _
                           "345 AIN23传感器20高", "346 AIN23传感器20低", "347 AIN23传感器20开路", "348 AIN23传感器21高", "349 AIN23传感器21低", _
                           "350 AIN23传感器21开路", "351 AIN23传感器22高", "352 AIN23传感器22低", "353 AIN23传感器22开路", "354 AIN23传感器23高", _
                           "355 AIN23传感器23低", "356 AIN23传感器23开路", "357 保留", "358 保留", "359 保留", _
                           "360 保留", "361 保留", "362 保留", "363 保留", "364 保留", _
                           "365 保留", "366 保留", "367 保留", "368 AIN23传感器1高(模块2)", "369 AIN23传感器1低(模块2)", _
                           "370 AIN23传感器1开路(模块2)", "371 AIN23传感器2高(模块2)", "372 AIN23传感器2低(模块2)", "373 AIN23传感器2开路(模块2)", "374 AIN23传感器3高(模块2)", _
                           "375 AIN23传感器3低(模块2)", "376 AIN23传感器3开路(模块2)", "377 AIN23传感器4高(模块2)", "378 AIN23传感器4低(模块2)", "379 AIN23传感器4开路(模块2)", _
                           "380 AIN23传感器5高(模块2)", "381 AIN23传感器5低(模块2)", "382 AIN23传感器5开路(模块2)", "383 AIN23传感器6高(模块2)", "384 AIN23传感器6低(模块2)", _
                           "385 AIN23传感器6开路(模块2)", "386 AIN23传感器7高(模块2)", "387 AIN23传感器7低(模块2)", "388 AIN23传感器7开路(模块2)", "389 AIN23传感器8高(模块2)", _
                           "390 AIN23传感器8低(模块2)", "391 AIN23传感器8开路(模块2)", "392 AIN23传感器9高(模块2)", "393 AIN23传感器9低(模块2)", "394 AIN23传感器9开路(模块2)", _
                           "395 AIN23传感器10高(模块2)", "396 AIN23传感器10低(模块2)", "397 AIN23传感器10开路(模块2)", "398 AIN23传感器11高(模块2)", "399 AIN23传感器11低(模块2)", _
                           "400 AIN23传感器11开路(模块2)", "401 AIN23传感器12高(模块2)", "402 AIN23传感器12低(模块2)", "403 AIN23传感器12开路(模块2)", "404 AIN23传感器13高(模块2)", _
                           "405 AIN23传感器13低(模块2)", "406 AIN23传感器13开路(模块2)", "407 AIN23传感器14高(模块2)", "408 AIN23传感器14低(模块2)", "409 AIN23传感器14开路(模块2)", _
                           "410 AIN23传感器15高(模块2)", "411 AIN23传感器15低(模块2)", "412 AIN23传感器15开路(模块2)", "413 AIN23传感器16高(模块2)", "414 AIN23传感器16低(模块2)", _
                           "415 AIN23传感器16开路(模块2)", "416 AIN23传感器17高(模块2)", "417 AIN23传感器17低(模块2)", "418 AIN23传感器17开路(模块2)", "419 AIN23传感器18高(模块2)", _
                           "420 AIN23传感器18低(模块2)", "421 AIN23传感器18开路(模块2)", "422 AIN23传感器19高(模块2)", "423 AIN23传感器19低(模块2)", "424 AIN23传感器19开路(模块2)", _
                           "425 AIN23传感器20高(模块2)", "426 AIN23传感器20低(模块2)", "427 AIN23传感器20开路(模块2)", "428 AIN23传感器21高(模块2)", "429 AIN23传感器21低(模块2)", _
                           "430 AIN23传感器21开路(模块2)", "431 AIN23传感器22高(模块2)", "432 AIN23传感器22低(模块2)", "433 AIN23传感器22开路(模块2)", "434 AIN23传感器23高(模块2)", _
                           "435 AIN23传感器23低(模块2)", "436 AIN23传感器23开路(模块2)", "437 保留", "438 保留", "439 保留", _
                           "440 保留", "441 保留", "442 保留", "443 保留", "444 保留", _
                           "445 保留", "446 保留", "447 保留", "448 AIN16-M01传感器1高", "449 AIN16-M01传感器1低", _
                           "450 AIN16-M01传感器1开路", "451 AIN16-M01传感器2高", "452 AIN16-M01传感器2低", "453 AIN16-M01传感器2开路", "454 AIN16-M01传感器3高", _
                           "455 AIN16-M01传感器3低", "456 AIN16-M01传感器3开路", "457 AIN16-M01传感器4高", "458 AIN16-M01传感器4低", "459 AIN16-M01传感器4开路", _
                           "460 AIN16-M01传感器5高", "461 AIN16-M01传感器5低", "462 AIN16-M01传感器5开路", "463 AIN16-M01传感器6高", "464 AIN16-M01传感器6低", _
                           "465 AIN16-M01传感器6开路", "466 AIN16-M01传感器7高", "467 AIN16-M01传感器7低", "468 AIN16-M01传感器7开路", "469 AIN16-M01传感器8高", _
                           "470 AIN16-M01传感器8低", "471 AIN16-M01传感器8开路", "472 AIN16-M01传感器9高", "473 AIN16-M01传感器9低", "474 AIN16-M01传感器9开路", _
                           "475 AIN16-M01传感器10高", "476 AIN16-M01传感器10低", "477 AIN16-M01传感器10开路", "478 AIN16-M01传感器11高", "479 AIN16-M01传感器11低", _
                           "480 AIN16-M01传感器11开路", "481 AIN16-M01传感器12高", "482 AIN16-M01传感器12低", "483 AIN16-M01传感器12开路", "484 传感器差值1高", _
                           "485 传感器差值1低", "486 保留", "487 传感器差值2高", "488 传感器差值2低", "489 保留", _
                           "490 传感器差值3高", "491 传感器差值3低", "492 保留", "493 传感器差值4高", "494 传感器差值4低", _
                           "495 保留", "496 ECU SPN1报警", "497 ECU SPN2报警", "498 ECU SPN3报警", "499 ECU SPN4报警", _
                           "500 ECU SPN5报警", "501 ECU SPN6报警", "502 ECU SPN7报警", "503 ECU SPN8报警", "504 ECU SPN9报警", _
                           "505 ECU SPN10报警", "506 ECU SPN11报警", "507 ECU SPN12报警", "508 ECU SPN13报警", "509 ECU SPN14报警", _
                           "510 ECU SPN15报警", "511 ECU SPN16报警", "512 ECU SPN17报警", "513 ECU SPN18报警", "514 ECU SPN19报警", _
                           "515 ECU SPN20报警", "516 ECU SPN21报警", "517 ECU SPN22报警", "518 ECU SPN23报警", "519 ECU SPN24报警", _
                           "520 ECU SPN25报警", "521 ECU SPN26报警", "522 ECU SPN27报警", "523 ECU SPN28报警", "524 ECU SPN29报警", _
                           "525 ECU SPN30报警", "526 ECU SPN31报警", "527 ECU SPN32报警", "528 ECU SPN33报警", "529 ECU SPN34报警", _
                           "530 ECU SPN35报警", "531 ECU SPN36报警", "532 ECU SPN37报警", "533 ECU SPN38报警", "534 ECU SPN39报警", _
                           "535 ECU SPN40报警", "536 保留", "537 保留", "538 保留", "539 保留", _
                           "540 保留", "541 保留", "542 保留", "543 保留", "544 MIO14输入口1警告", _
                           "545 MIO14输入口2警告", "546 MIO14输入口3警告", "547 MIO14输入口4警告", "548 MIO14输入口5警告", "549 MIO14输入口6警告", _
                           "550 MIO14传感器1高警告", "551 MIO14传感器1低警告", "552 MIO14传感器1开路", "553 MIO14传感器2高警告", "554 MIO14传感器2低警告", _
                           "555 MIO14传感器2开路", "556 MIO14超速报警1", "557 保留", "558 保留", "559 MIO14超速报警2", _
                           "560 保留", "561 保留", "562 保留", "563 保留", "564 保留", _
                           "565 保留", "566 保留", "567 保留", "568 保留", "569 保留", _
                           "570 保留", "571 保留", "572 保留", "573 保留", "574 保留", "575 保留"}
    ''' <summary>
    ''' Later blocks of the same layout. ECU custom sensor k high is at 224 + 3(k − 1), with low
    ''' next and the third slot reserved. AIN23 module 1 sensor s starts at 288 + 3(s − 1), and
    ''' module 2 at 368 + 3(s − 1). AIN16-M01 sensor s starts at 448 + 3(s − 1), and difference k at
    ''' 484 + 3(k − 1). ECU SPN n is at 495 + n, so SPN40 is 535. MIO14 inputs 1 to 6 are at 543 +
    ''' n, and its sensor triples fill 550 to 555.
    ''' </summary>
    Public Output106_E = {"000 Sensor1 High", "001 Sensor1 Low", "002 Sensor1 Open", "003 Sensor2 High", "004 Sensor2 Low", _
                           "005 Sensor2 Open", "006 Sensor3 High", "007 Sensor3 Low", "008 Sensor3 Open", "009 Sensor4 High", _
                           "010 Sensor4 Low", "011 Sensor4 Open", "012 Sensor5 High", "013 Sensor5 Low", "014 Sensor5 Open", _
                           "015 Sensor6 High", "016 Sensor6 Low", "017 Sensor6 Open", "018 Sensor7 High", "019 Sensor7 Low", _
                           "020 Sensor7 Open", "021 Sensor8 High", "022 Sensor8 Low", "023 Sensor8 Open", "024 Sensor9 High", _
                           "025 Sensor9 Low", "026 Sensor9 Open", "027 Sensor10 High", "028 Sensor10 Low", "029 Sensor10 Open", _
                           "030 Reserved", "031 Reserved", "032 Input 1", "033 Input 2", "034 Input 3", _
                           "035 Input 4", "036 Input 5", "037 Input 6", "038 Input 7", "039 Input 8", _
                           "040 Input 9", "041 Input 10", "042 Input 11", "043 Input 12", "044 Input 13", _
                           "045 Input 14", "046 Input 15", "047 Input 16", "048 Input 17", "049 Input 18", _
                           "050 Reserved", "051 Reserved", "052 Reserved", "053 Reserved", "054 Reserved", _
                           "055 Avg. Sensor 1 High", "056 Avg. Sensor 1 Low", "057 Reserved", "058 Avg. Sensor 2 High", "059 Avg. Sensor 2 Low", _
                           "060 Reserved", "061 Avg. Sensor 3 High", "062 Avg. Sensor 3 Low", "063 Reserved", "064 AIN8 Sensor1 High(Module1)", _
                           "065 AIN8 Sensor1 Low(Module1)", "066 AIN8 Sensor1 Open(Module1)", "067 AIN8 Sensor2 High(Module1)", "068 AIN8 Sensor2 Low(Module1)", "069 AIN8 Sensor2 Open(Module1)", _
                           "070 AIN8 Sensor3 High(Module1)", "071 AIN8 Sensor3 Low(Module1)", "072 AIN8 Sensor3 Open(Module1)", "073 AIN8 Sensor4 High(Module1)", "074 AIN8 Sensor4 Low(Module1)", _
                           "075 AIN8 Sensor4 Open(Module1)", "076 AIN8 Sensor5 High(Module1)", "077 AIN8 Sensor5 Low(Module1)", "078 AIN8 Sensor5 Open(Module1)", "079 AIN8 Sensor6 High(Module1)", _
                           "080 AIN8 Sensor6 Low(Module1)", "081 AIN8 Sensor6 Open(Module1)", "082 AIN8 Sensor7 High(Module1)", "083 AIN8 Sensor7 Low(Module1)", "084 AIN8 Sensor7 Open(Module1)", _
                           "085 AIN8 Sensor8 High(Module1)", "086 AIN8 Sensor8 Low(Module1)", "087 AIN8 Sensor8 Open(Module1)", "088 AIN8 Sensor1 High(Module2)", "089 AIN8 Sensor1 Low(Module2)", _
                           "090 AIN8 Sensor1 Open(Module2)", "091 AIN8 Sensor2 High(Module2)", "092 AIN8 Sensor2 Low(Module2)", "093 AIN8 Sensor2 Open(Module2)", "094 AIN8 Sensor3 High(Module2)", _
                           "095 AIN8 Sensor3 Low(Module2)", "096 AIN8 Sensor3 Open(Module2)", "097 AIN8 Sensor4 High(Module2)", "098 AIN8 Sensor4 Low(Module2)", "099 AIN8 Sensor4 Open(Module2)", _
                           "100 AIN8 Sensor5 High(Module2)", "101 AIN8 Sensor5 Low(Module2)", "102 AIN8 Sensor5 Open(Module2)", "103 AIN8 Sensor6 High(Module2)", "104 AIN8 Sensor6 Low(Module2)", _
                           "105 AIN8 Sensor6 Open(Module2)", "106 AIN8 Sensor7 High(Module2)", "107 AIN8 Sensor7 Low(Module2)", "108 AIN8 Sensor7 Open(Module2)", "109 AIN8 Sensor8 High(Module2)", _
                           "110 AIN8 Sensor8 Low(Module2)", "111 AIN8 Sensor8 Open(Module2)", "112 AIN8 Sensor1 High(Module3)", "113 AIN8 Sensor1 Low(Module3)", "114 AIN8 Sensor1 Open(Module3)", _
                           "115 AIN8 Sensor2 High(Module3)", "116 AIN8 Sensor2 Low(Module3)", "117 AIN8 Sensor2 Open(Module3)", "118 AIN8 Sensor3 High(Module3)", "119 AIN8 Sensor3 Low(Module3)", _
                           "120 AIN8 Sensor3 Open(Module3)", "121 AIN8 Sensor4 High(Module3)", "122 AIN8 Sensor4 Low(Module3)", "123 AIN8 Sensor4 Open(Module3)", "124 AIN8 Sensor5 High(Module3)", _
                           "125 AIN8 Sensor5 Low(Module3)", "126 AIN8 Sensor5 Open(Module3)", "127 AIN8 Sensor6 High(Module3)", "128 AIN8 Sensor6 Low(Module3)", "129 AIN8 Sensor6 Open(Module3)", _
                           "130 AIN8 Sensor7 High(Module3)", "131 AIN8 Sensor7 Low(Module3)", "132 AIN8 Sensor7 Open(Module3)", "133 AIN8 Sensor8 High(Module3)", "134 AIN8 Sensor8 Low(Module3)", _
                           "135 AIN8 Sensor8 Open(Module3)", "136 AIN8 Sensor1 High(Module4)", "137 AIN8 Sensor1 Low(Module4)", "138 AIN8 Sensor1 Open(Module4)", "139 AIN8 Sensor2 High(Module4)", _
                           "140 AIN8 Sensor2 Low(Module4)", "141 AIN8 Sensor2 Open(Module4)", "142 AIN8 Sensor3 High(Module4)", "143 AIN8 Sensor3 Low(Module4)", "144 AIN8 Sensor3 Open(Module4)", _
                           "145 AIN8 Sensor4 High(Module4)", "146 AIN8 Sensor4 Low(Module4)", "147 AIN8 Sensor4 Open(Module4)", "148 AIN8 Sensor5 High(Module4)", "149 AIN8 Sensor5 Low(Module4)", _
                           "150 AIN8 Sensor5 Open(Module4)", "151 AIN8 Sensor6 High(Module4)", "152 AIN8 Sensor6 Low(Module4)", "153 AIN8 Sensor6 Open(Module4)", "154 AIN8 Sensor7 High(Module4)", _
                           "155 AIN8 Sensor7 Low(Module4)", "156 AIN8 Sensor7 Open(Module4)", "157 AIN8 Sensor8 High(Module4)", "158 AIN8 Sensor8 Low(Module4)", "159 AIN8 Sensor8 Open(Module4)", _
                           "160 Input 1(EXP1)", "161 Input 2(EXP1)", "162 Input 3(EXP1)", "163 Input 4(EXP1)", "164 Input 5(EXP1)", _
                           "165 Input 6(EXP1)", "166 Input 7(EXP1)", "167 Input 8(EXP1)", "168 Input 9(EXP1)", "169 Input 10(EXP1)", _
                           "170 Input 11(EXP1)", "171 Input 12(EXP1)", "172 Input 13(EXP1)", "173 Input 14(EXP1)", "174 Input 15(EXP1)", _
                           "175 Input 16(EXP1)", "176 Input 1(EXP2)", "177 Input 2(EXP2)", "178 Input 3(EXP2)", "179 Input 4(EXP2)", _
                           "180 Input 5(EXP2)", "181 Input 6(EXP2)", "182 Input 7(EXP2)", "183 Input 8(EXP2)", "184 Input 9(EXP2)", _
                           "185 Input 10(EXP2)", "186 Input 11(EXP2)", "187 Input 12(EXP2)", "188 Input 13(EXP2)", "189 Input 14(EXP2)", _
                           "190 Input 15(EXP2)", "191 Input 16(EXP2)", "192 PLC1", "193 PLC2", "194 PLC3", _
                           "195 PLC4", "196 PLC5", "197 PLC6", "198 PLC7", "199 PLC8", _
                           "200 PLC9", "201 PLC10", "202 PLC11", "203 PLC12", "204 PLC13", _
                           "205 PLC14", "206 PLC15", "207 PLC16", "208 PLC17", "209 PLC18", _
                           "210 PLC19", "211 PLC20", "212 Reserved", "213 Reserved", "214 Reserved", _
                           "215 Reserved", "216 Reserved", "217 Reserved", "218 Reserved", "219 Reserved", _
                           "220 Reserved", "221 Reserved", "222 Reserved", "223 Reserved", "224 ECU Sensor1 High", _
                           "225 ECU Sensor1 Low", "226 Reserved", "227 ECU Sensor2 High", "228 ECU Sensor2 Low", "229 Reserved", _
                           "230 ECU Sensor3 High", "231 ECU Sensor3 Low", "232 Reserved", "233 ECU Sensor4 High", "234 ECU Sensor4 Low", _
                           "235 Reserved", "236 ECU Sensor5 High", "237 ECU Sensor5 Low", "238 Reserved", "239 ECU Sensor6 High", _
                           "240 ECU Sensor6 Low", "241 Reserved", "242 ECU Sensor7 High", "243 ECU Sensor7 Low", "244 Reserved", _
                           "245 ECU Sensor8 High", "246 ECU Sensor8 Low", "247 Reserved", "248 ECU Sensor9 High", "249 ECU Sensor9 Low", _
                           "250 Reserved", "251 ECU Sensor10 High", "252 ECU Sensor10 Low", "253 Reserved", "254 ECU Sensor11 High", _
                           "255 ECU Sensor11 Low", "256 Reserved", "257 ECU Sensor12 High", "258 ECU Sensor12 Low", "259 Reserved", _
                           "260 ECU Sensor13 High", "261 ECU Sensor13 Low", "262 Reserved", "263 ECU Sensor14 High", "264 ECU Sensor14 Low", _
                           "265 Reserved", "266 ECU Sensor15 High", "267 ECU Sensor15 Low", "268 Reserved", "269 ECU Sensor16 High", _
                           "270 ECU Sensor16 Low", "271 Reserved", "272 ECU Sensor17 High", "273 ECU Sensor17 Low", "274 Reserved", _
                           "275 ECU Sensor18 High", "276 ECU Sensor18 Low", "277 Reserved", "278 ECU Sensor19 High", "279 ECU Sensor19 Low", _
                           "280 Reserved", "281 ECU Sensor20 High", "282 ECU Sensor20 Low", "283 Reserved", "284 Reserved", _
                           "285 Reserved", "286 Reserved", "287 Reserved", "288 AIN23 Sensor1 High", "289 AIN23 Sensor1 Low", _
                           "290 AIN23 Sensor1 Open", "291 AIN23 Sensor2 High", "292 AIN23 Sensor2 Low", "293 AIN23 Sensor2 Open", "294 AIN23 Sensor3 High", _
                           "295 AIN23 Sensor3 Low", "296 AIN23 Sensor3 Open", "297 AIN23 Sensor4 High", "298 AIN23 Sensor4 Low", "299 AIN23 Sensor4 Open", _
                           "300 AIN23 Sensor5 High", "301 AIN23 Sensor5 Low", "302 AIN23 Sensor5 Open", "303 AIN23 Sensor6 High", "304 AIN23 Sensor6 Low", _
                           "305 AIN23 Sensor6 Open", "306 AIN23 Sensor7 High", "307 AIN23 Sensor7 Low", "308 AIN23 Sensor7 Open", "309 AIN23 Sensor8 High", _
                           "310 AIN23 Sensor8 Low", "311 AIN23 Sensor8 Open", "312 AIN23 Sensor9 High", "313 AIN23 Sensor9 Low", "314 AIN23 Sensor9 Open", _
                           "315 AIN23 Sensor10 High", "316 AIN23 Sensor10 Low", "317 AIN23 Sensor10 Open", "318 AIN23 Sensor11 High", "319 AIN23 Sensor11 Low", _
                           "320 AIN23 Sensor11 Open", "321 AIN23 Sensor12 High", "322 AIN23 Sensor12 Low", "323 AIN23 Sensor12 Open", "324 AIN23 Sensor13 High", _
                           "325 AIN23 Sensor13 Low", "326 AIN23 Sensor13 Open", "327 AIN23 Sensor14 High", "328 AIN23 Sensor14 Low", "329 AIN23 Sensor14 Open", _
                           "330 AIN23 Sensor15 High", "331 AIN23 Sensor15 Low", "332 AIN23 Sensor15 Open", "333 AIN23 Sensor16 High", "334 AIN23 Sensor16 Low", _
                           "335 AIN23 Sensor16 Open", "336 AIN23 Sensor17 High", "337 AIN23 Sensor17 Low", "338 AIN23 Sensor17 Open", "339 AIN23 Sensor18 High", _
                           "340 AIN23 Sensor18 Low", "341 AIN23 Sensor18 Open", "342 AIN23 Sensor19 High", "343 AIN23 Sensor19 Low", "344 AIN23 Sensor19 Open", _
                           "345 AIN23 Sensor20 High", "346 AIN23 Sensor20 Low", "347 AIN23 Sensor20 Open", "348 AIN23 Sensor21 High", "349 AIN23 Sensor21 Low", _
                           "350 AIN23 Sensor21 Open", "351 AIN23 Sensor22 High", "352 AIN23 Sensor22 Low", "353 AIN23 Sensor22 Open", "354 AIN23 Sensor23 High", _
                           "355 AIN23 Sensor23 Low", "356 AIN23 Sensor23 Open", "357 Reserved", "358 Reserved", "359 Reserved", _
                           "360 Reserved", "361 Reserved", "362 Reserved", "363 Reserved", "364 Reserved", _
                           "365 Reserved", "366 Reserved", "367 Reserved", "368 AIN23 Sensor1 High(Module2)", "369 AIN23 Sensor1 Low(Module2)", _
                           "370 AIN23 Sensor1 Open(Module2)", "371 AIN23 Sensor2 High(Module2)", "372 AIN23 Sensor2 Low(Module2)", "373 AIN23 Sensor2 Open(Module2)", "374 AIN23 Sensor3 High(Module2)", _
                           "375 AIN23 Sensor3 Low(Module2)", "376 AIN23 Sensor3 Open(Module2)", "377 AIN23 Sensor4 High(Module2)", "378 AIN23 Sensor4 Low(Module2)", "379 AIN23 Sensor4 Open(Module2)", _
                           "380 AIN23 Sensor5 High(Module2)", "381 AIN23 Sensor5 Low(Module2)", "382 AIN23 Sensor5 Open(Module2)", "383 AIN23 Sensor6 High(Module2)", "384 AIN23 Sensor6 Low(Module2)", _
                           "385 AIN23 Sensor6 Open(Module2)", "386 AIN23 Sensor7 High(Module2)", "387 AIN23 Sensor7 Low(Module2)", "388 AIN23 Sensor7 Open(Module2)", "389 AIN23 Sensor8 High(Module2)", _
                           "390 AIN23 Sensor8 Low(Module2)", "391 AIN23 Sensor8 Open(Module2)", "392 AIN23 Sensor9 High(Module2)", "393 AIN23 Sensor9 Low(Module2)", "394 AIN23 Sensor9 Open(Module2)", _
                           "395 AIN23 Sensor10 High(Module2)", "396 AIN23 Sensor10 Low(Module2)", "397 AIN23 Sensor10 Open(Module2)", "398 AIN23 Sensor11 High(Module2)", "399 AIN23 Sensor11 Low(Module2)", _
                           "400 AIN23 Sensor11 Open(Module2)", "401 AIN23 Sensor12 High(Module2)", "402 AIN23 Sensor12 Low(Module2)", "403 AIN23 Sensor12 Open(Module2)", "404 AIN23 Sensor13 High(Module2)", _
                           "405 AIN23 Sensor13 Low(Module2)", "406 AIN23 Sensor13 Open(Module2)", "407 AIN23 Sensor14 High(Module2)", "408 AIN23 Sensor14 Low(Module2)", "409 AIN23 Sensor14 Open(Module2)", _
                           "410 AIN23 Sensor15 High(Module2)", "411 AIN23 Sensor15 Low(Module2)", "412 AIN23 Sensor15 Open(Module2)", "413 AIN23 Sensor16 High(Module2)", "414 AIN23 Sensor16 Low(Module2)", _
                           "415 AIN23 Sensor16 Open(Module2)", "416 AIN23 Sensor17 High(Module2)", "417 AIN23 Sensor17 Low(Module2)", "418 AIN23 Sensor17 Open(Module2)", "419 AIN23 Sensor18 High(Module2)", _
                           "420 AIN23 Sensor18 Low(Module2)", "421 AIN23 Sensor18 Open(Module2)", "422 AIN23 Sensor19 High(Module2)", "423 AIN23 Sensor19 Low(Module2)", "424 AIN23 Sensor19 Open(Module2)", _
                           "425 AIN23 Sensor20 High(Module2)", "426 AIN23 Sensor20 Low(Module2)", "427 AIN23 Sensor20 Open(Module2)", "428 AIN23 Sensor21 High(Module2)", "429 AIN23 Sensor21 Low(Module2)", _
                           "430 AIN23 Sensor21 Open(Module2)", "431 AIN23 Sensor22 High(Module2)", "432 AIN23 Sensor22 Low(Module2)", "433 AIN23 Sensor22 Open(Module2)", "434 AIN23 Sensor23 High(Module2)", _
                           "435 AIN23 Sensor23 Low(Module2)", "436 AIN23 Sensor23 Open(Module2)", "437 Reserved", "438 Reserved", "439 Reserved", _
                           "440 Reserved", "441 Reserved", "442 Reserved", "443 Reserved", "444 Reserved", _
                           "445 Reserved", "446 Reserved", "447 Reserved", "448 AIN16-M01 Sensor1 High", "449 AIN16-M01 Sensor1 Low", _
                           "450 AIN16-M01 Sensor1 Open", "451 AIN16-M01 Sensor2 High", "452 AIN16-M01 Sensor2 Low", "453 AIN16-M01 Sensor2 Open", "454 AIN16-M01 Sensor3 High", _
                           "455 AIN16-M01 Sensor3 Low", "456 AIN16-M01 Sensor3 Open", "457 AIN16-M01 Sensor4 High", "458 AIN16-M01 Sensor4 Low", "459 AIN16-M01 Sensor4 Open", _
                           "460 AIN16-M01 Sensor5 High", "461 AIN16-M01 Sensor5 Low", "462 AIN16-M01 Sensor5 Open", "463 AIN16-M01 Sensor6 High", "464 AIN16-M01 Sensor6 Low", _
                           "465 AIN16-M01 Sensor6 Open", "466 AIN16-M01 Sensor7 High", "467 AIN16-M01 Sensor7 Low", "468 AIN16-M01 Sensor7 Open", "469 AIN16-M01 Sensor8 High", _
                           "470 AIN16-M01 Sensor8 Low", "471 AIN16-M01 Sensor8 Open", "472 AIN16-M01 Sensor9 High", "473 AIN16-M01 Sensor9 Low", "474 AIN16-M01 Sensor9 Open", _
                           "475 AIN16-M01 Sensor10 High", "476 AIN16-M01 Sensor10 Low", "477 AIN16-M01 Sensor10 Open", "478 AIN16-M01 Sensor11 High", "479 AIN16-M01 Sensor11 Low", _
                           "480 AIN16-M01 Sensor11 Open", "481 AIN16-M01 Sensor12 High", "482 AIN16-M01 Sensor12 Low", "483 AIN16-M01 Sensor12 Open", "484 Difference Sensor1 High", _
                           "485 Difference Sensor1 Low", "486 Reserved", "487 Difference Sensor2 High", "488 Difference Sensor2 Low", "489 Reserved", _
                           "490 Difference Sensor3 High", "491 Difference Sensor3 Low", "492 Reserved", "493 Difference Sensor4 High", "494 Difference Sensor4 Low", _
                           "495 Reserved", "496 ECU SPN1", "497 ECU SPN2", "498 ECU SPN3", "499 ECU SPN4", _
                           "500 ECU SPN5", "501 ECU SPN6", "502 ECU SPN7", "503 ECU SPN8", "504 ECU SPN9", _
                           "505 ECU SPN10", "506 ECU SPN11", "507 ECU SPN12", "508 ECU SPN13", "509 ECU SPN14", _
                           "510 ECU SPN15", "511 ECU SPN16", "512 ECU SPN17", "513 ECU SPN18", "514 ECU SPN19", _
                           "515 ECU SPN20", "516 ECU SPN21", "517 ECU SPN22", "518 ECU SPN23", "519 ECU SPN24", _
                           "520 ECU SPN25", "521 ECU SPN26", "522 ECU SPN27", "523 ECU SPN28", "524 ECU SPN29", _
                           "525 ECU SPN30", "526 ECU SPN31", "527 ECU SPN32", "528 ECU SPN33", "529 ECU SPN34", _
                           "530 ECU SPN35", "531 ECU SPN36", "532 ECU SPN37", "533 ECU SPN38", "534 ECU SPN39", _
                           "535 ECU SPN40", "536 Reserved", "537 Reserved", "538 Reserved", "539 Reserved", _
                           "540 Reserved", "541 Reserved", "542 Reserved", "543 Reserved", "544 MIO14 Input1", _
                           "545 MIO14 Input2", "546 MIO14 Input3", "547 MIO14 Input4", "548 MIO14 Input5", "549 MIO14 Input6", _
                           "550 MIO14 Sensor1 High", "551 MIO14 Sensor1 Low", "552 MIO14 Sensor1 Open", "553 MIO14 Sensor2 High", "554 MIO14 Sensor2 Low", _
                           "555 MIO14 Sensor2 Open", "556 MIO14 Over Speed", "557 Reserved", "558 Reserved", "559 MIO14 Over Speed", _
                           "560 Reserved", "561 Reserved", "562 Reserved", "563 Reserved", "564 Reserved", _
                           "565 Reserved", "566 Reserved", "567 Reserved", "568 Reserved", "569 Reserved", _
                           "570 Reserved", "571 Reserved", "572 Reserved", "573 Reserved", "574 Reserved", "575 Reserved"}
    ''' <summary>
    ''' Sixteen named positions, 0 to 15. The reserved labels carry their own index (保留5 at index
    ''' 5), which shows at a glance that entries have not shifted. Positions 4 to 15 are shared with
    ''' ShutDown2_C; only 0 to 3 differ.
    ''' </summary>
    Public ShutDown1_C = {"公共报警", "公共警告", "公共停机", "主控通信失败", "越控模式有效", "保留5", "保留6", "保留7", _
                          "紧急停机输入", "输入口1停机", "输入口2停机", "输入口3停机", "输入口4停机", "输入口5停机", "超速停机", "欠速停机"}
    Public ShutDown1_E = {"公共报警", "公共警告", "公共停机", "主控通信失败", "越控模式有效", "保留5", "保留6", "保留7", _
                          "紧急停机输入", "Input 1", "Input 2", "Input 3", "Input 4", "Input 5", "Over Speed", "Under Speed"}
    ''' <summary>
    ''' Replaces the four common entries at 0 to 3 with sensor stops, in the order sensor 1 high,
    ''' sensor 1 low, sensor 2 high, sensor 2 low. In both shutdown lists, input n stop sits at 8 +
    ''' n, so input 5 is 13.
    ''' </summary>
    Public ShutDown2_C = {"传感器1高停机", "传感器1低停机", "传感器2高停机", "传感器2低停机", "越控模式有效", "保留5", "保留6", "保留7", _
                          "紧急停机输入", "输入口1停机", "输入口2停机", "输入口3停机", "输入口4停机", "输入口5停机", "超速停机", "欠速停机"}
    Public ShutDown2_E = {"Sensor 1 High", "Sensor 1 Low", "Sensor 2 High", "Sensor 2 Low", "越控模式有效", "保留5", "保留6", "保留7", _
                          "紧急停机输入", "Input 1", "Input 2", "Input 3", "Input 4", "Input 5", "Over Speed", "Under Speed"}
    ''' <summary>
    ''' Sixteen positions: 0 to 3 are over- and under-voltage warnings for supplies 1 and 2, with
    ''' over-voltage first and supply 1 before supply 2. Entries 4 and 5 are over- and under-speed,
    ''' 6 is reserved, and 7 to 15 are wire-break warnings shared with Alarm2_C. Input n wire break
    ''' sits at 7 + n, so input 5 is 12.
    ''' </summary>
    Public Alarm1_C = {"电源1过压警告", "电源2过压警告", "电源1欠压警告", "电源2欠压警告", "超速警告", "欠速警告", "保留", "紧急停机断线警告", _
                       "输入口1断线警告", "输入口2断线警告", "输入口3断线警告", "输入口4断线警告", "输入口5断线警告", "燃油输出断线警告", "停机输出断线警告", "转速断线警告"}
    Public Alarm1_E = {"Power Over Volt 1", "Power Over Volt 2", "Power Under Volt 1", "Power Under Volt 2", "Over Speed", "Under Speed", "保留", "Emergency Stop Open Check", _
                       "Input 1 Open Check", "Input 2 Open Check", "Input 3 Open Check", "Input 4 Open Check", "Input 5 Open Check", "Fuel Output Open Check", "Stop Output Open Check", "Speed Open Check"}
    ''' <summary>
    ''' Sensor n uses a group of four starting at 4(n − 1), in the order open, high, low. The fourth
    ''' slot is reserved for sensor 1 (index 3); for sensor 2 it is index 7, which holds the shared
    ''' emergency-stop wire-break warning.
    ''' </summary>
    Public Alarm2_C = {"传感器1开路警告", "传感器1高警告", "传感器1低警告", "保留3", "传感器2开路警告", "传感器2高警告", "传感器2低警告", "紧急停机断线警告", _
                       "输入口1断线警告", "输入口2断线警告", "输入口3断线警告", "输入口4断线警告", "输入口5断线警告", "燃油输出断线警告", "停机输出断线警告", "转速断线警告"}
    Public Alarm2_E = {"Sensor 1 Open", "Sensor 1 High", "Sensor 1 Low", "保留3", "Sensor 2 Open", "Sensor 2 High", "Sensor 2 Low", "紧急停机断线警告", _
                       "Input 1 Open Check", "Input 2 Open Check", "Input 3 Open Check", "Input 4 Open Check", "Input 5 Open Check", "Fuel Output Open Check", "Stop Output Open Check", "Speed Open Check"}
    ''' <summary>
    ''' Declared As Object(), unlike the untyped fields above, so indexing is early bound and each
    ''' element is an Object at compile time. It holds 545 data items, 000 to 544, one per source
    ''' line, each number equal to its index. Stop data n (1 to 51) is at 1 + n, unload n at 52 + n,
    ''' alarm n at 102 + n, warning n at 152 + n and indication n at 202 + n, so warning 50 is 202.
    ''' Entries 209 to 300 are reserved.
    ''' </summary>
    Public Def_XY_Str_RC As Object() = {"000 不使用",
"001 公共报警数据",
"002 停机报警数据1",
"003 停机报警数据2",
"004 停机报警数据3",
"005 停机报警数据4",
"006 停机报警数据5",
"007 停机报警数据6",
"008 停机报警数据7",
"009 停机报警数据8",
"010 停机报警数据9",
"011 停机报警数据10",
"012 停机报警数据11",
"013 停机报警数据12",
"014 停机报警数据13",
"015 停机报警数据14",
"016 停机报警数据15",
"017 停机报警数据16",
"018 停机报警数据17",
"019 停机报警数据18",
"020 停机报警数据19",
"021 停机报警数据20",
"022 停机报警数据21",
"023 停机报警数据22",
"024 停机报警数据23",
"025 停机报警数据24",
"026 停机报警数据25",
"027 停机报警数据26",
"028 停机报警数据27",
"029 停机报警数据28",
"030 停机报警数据29",
"031 停机报警数据30",
"032 停机报警数据31",
"033 停机报警数据32",
"034 停机报警数据33",
"035 停机报警数据34",
"036 停机报警数据35",
"037 停机报警数据36",
"038 停机报警数据37",
"039 停机报警数据38",
"040 停机报警数据39",
"041 停机报警数据40",
"042 停机报警数据41",
"043 停机报警数据42",
"044 停机报警数据43",
"045 停机报警数据44",
"046 停机报警数据45",
"047 停机报警数据46",
"048 停机报警数据47",
"049 停机报警数据48",
"050 停机报警数据49",
"051 停机报警数据50",
"052 停机报警数据51",
"053 卸载报警数据1",
"054 卸载报警数据2",
"055 卸载报警数据3",
"056 卸载报警数据4",
"057 卸载报警数据5",
"058 卸载报警数据6",
"059 卸载报警数据7",
"060 卸载报警数据8",
"061 卸载报警数据9",
"062 卸载报警数据10",
"063 卸载报警数据11",
"064 卸载报警数据12",
"065 卸载报警数据13",
"066 卸载报警数据14",
"067 卸载报警数据15",
"068 卸载报警数据16",
"069 卸载报警数据17",
"070 卸载报警数据18",
"071 卸载报警数据19",
"072 卸载报警数据20",
"073 卸载报警数据21",
"074 卸载报警数据22",
"075 卸载报警数据23",
"076 卸载报警数据24",
"077 卸载报警数据25",
"078 卸载报警数据26",
"079 卸载报警数据27",
"080 卸载报警数据28",
"081 卸载报警数据29",
"082 卸载报警数据30",
"083 卸载报警数据31",
"084 卸载报警数据32",
"085 卸载报警数据33",
"086 卸载报警数据34",
"087 卸载报警数据35",
"088 卸载报警数据36",
"089 卸载报警数据37",
"090 卸载报警数据38",
"091 卸载报警数据39",
"092 卸载报警数据40",
"093 卸载报警数据41",
"094 卸载报警数据42",
"095 卸载报警数据43",
"096 卸载报警数据44",
"097 卸载报警数据45",
"098 卸载报警数据46",
"099 卸载报警数据47",
"100 卸载报警数据48",
"101 卸载报警数据49",
"102 卸载报警数据50",
"103 报警数据1",
"104 报警数据2",
"105 报警数据3",
"106 报警数据4",
"107 报警数据5",
"108 报警数据6",
"109 报警数据7",
"110 报警数据8",
"111 报警数据9",
"112 报警数据10",
"113 报警数据11",
"114 报警数据12",
"115 报警数据13",
"116 报警数据14",
"117 报警数据15",
"118 报警数据16",
"119 报警数据17",
"120 报警数据18",
"121 报警数据19",
"122 报警数据20",
"123 报警数据21",
"124 报警数据22",
"125 报警数据23",
"126 报警数据24",
"127 报警数据25",
"128 报警数据26",
"129 报警数据27",
"130 报警数据28",
"131 报警数据29",
"132 报警数据30",
"133 报警数据31",
"134 报警数据32",
"135 报警数据33",
"136 报警数据34",
"137 报警数据35",
"138 报警数据36",
"139 报警数据37",
"140 报警数据38",
"141 报警数据39",
"142 报警数据40",
"143 报警数据41",
"144 报警数据42",
"145 报警数据43",
"146 报警数据44",
"147 报警数据45",
"148 报警数据46",
"149 报警数据47",
"150 报警数据48",
"151 报警数据49",
"152 报警数据50",
"153 警告报警数据1",
"154 警告报警数据2",
"155 警告报警数据3",
"156 警告报警数据4",
"157 警告报警数据5",
"158 警告报警数据6",
"159 警告报警数据7",
"160 警告报警数据8",
"161 警告报警数据9",
"162 警告报警数据10",
"163 警告报警数据11",
"164 警告报警数据12",
"165 警告报警数据13",
"166 警告报警数据14",
"167 警告报警数据15",
"168 警告报警数据16",
"169 警告报警数据17",
"170 警告报警数据18",
"171 警告报警数据19",
"172 警告报警数据20",
"173 警告报警数据21",
"174 警告报警数据22",
"175 警告报警数据23",
"176 警告报警数据24",
"177 警告报警数据25",
"178 警告报警数据26",
"179 警告报警数据27",
"180 警告报警数据28",
"181 警告报警数据29",
"182 警告报警数据30",
"183 警告报警数据31",
"184 警告报警数据32",
"185 警告报警数据33",
"186 警告报警数据34",
"187 警告报警数据35",
"188 警告报警数据36",
"189 警告报警数据37",
"190 警告报警数据38",
"191 警告报警数据39",
"192 警告报警数据40",
"193 警告报警数据41",
"194 警告报警数据42",
"195 警告报警数据43",
"196 警告报警数据44",
"197 警告报警数据45",
"198 警告报警数据46",
"199 警告报警数据47",
"200 警告报警数据48",
"201 警告报警数据49",
"202 警告报警数据50",
"203 指示数据1",
"204 指示数据2",
"205 指示数据3",
"206 指示数据4",
"207 指示数据5",
"208 指示数据6",
"209 保留",
"210 保留",
"211 保留",
"212 保留",
"213 保留",
"214 保留",
"215 保留",
"216 保留",
"217 保留",
"218 保留",
"219 保留",
"220 保留",
"221 保留",
"222 保留",
"223 保留",
"224 保留",
"225 保留",
"226 保留",
"227 保留",
"228 保留",
"229 保留",
"230 保留",
"231 保留",
"232 保留",
"233 保留",
"234 保留",
"235 保留",
"236 保留",
"237 保留",
"238 保留",
"239 保留",
"240 保留",
"241 保留",
"242 保留",
"243 保留",
"244 保留",
"245 保留",
"246 保留",
"247 保留",
"248 保留",
"249 保留",
"250 保留",
"251 保留",
"252 保留",
"253 保留",
"254 保留",
"255 保留",
"256 保留",
"257 保留",
"258 保留",
"259 保留",
"260 保留",
"261 保留",
"262 保留",
"263 保留",
"264 保留",
"265 保留",
"266 保留",
"267 保留",
"268 保留",
"269 保留",
"270 保留",
"271 保留",
"272 保留",
"273 保留",
"274 保留",
"275 保留",
"276 保留",
"277 保留",
"278 保留",
"279 保留",
"280 保留",
"281 保留",
"282 保留",
"283 保留",
"284 保留",
"285 保留",
"286 保留",
"287 保留",
"288 保留",
"289 保留",
"290 保留",
"291 保留",
"292 保留",
"293 保留",
"294 保留",
"295 保留",
"296 保留",
"297 保留",
"298 保留",
"299 保留",
"300 保留",
"301 输入口1-16状态",
"302 输入口17-18及其它状态",
"303 输出口1-14状态",
"304 保留",
"305 保留",
"306 保留",
"307 转速",
"308 传感器1数据",
"309 传感器2数据",
"310 传感器3数据",
"311 传感器4数据",
"312 传感器5数据",
"313 传感器6数据",
"314 传感器7数据",
"315 传感器8数据",
"316 传感器9数据",
"317 传感器10数据",
"318 电源1电压",
"319 电源2电压",
"320 充电机电压",
"321 发动机状态",
"322 发动机状态延时",
"323 累计运行时间小时高位",
"324 累计运行时间小时低位",
"325 累计开机次数",
"326 远程开机状态",
"327 远程开机延时",
"328 保留",
"329 保留",
"330 ECU报警个数",
"331 ECU转速",
"332 ECU冷却液温度",
"333 ECU机油温度",
"334 ECU机油压力",
"335 ECU传感器1数据",
"336 ECU传感器2数据",
"337 ECU传感器3数据",
"338 ECU传感器4数据",
"339 ECU传感器5数据",
"340 ECU传感器6数据",
"341 ECU传感器7数据",
"342 ECU传感器8数据",
"343 ECU传感器9数据",
"344 ECU传感器10数据",
"345 ECU传感器11数据",
"346 ECU传感器12数据",
"347 ECU传感器13数据",
"348 ECU传感器14数据",
"349 ECU传感器15数据",
"350 ECU传感器16数据",
"351 燃油消耗",
"352 累计燃油消耗高位",
"353 累计燃油消耗低位",
"354 保留",
"355 油门踏板位置",
"356 燃油滤压力差",
"357 滑油滤压力差",
"358 曲轴箱压力",
"359 进气压力",
"360 齿轮箱压力",
"361 轨压H",
"362 轨压L",
"363 运行小时H",
"364 运行小时L",
"365 尿素液位",
"366 尿素温度",
"367 SCR前排温",
"368 SCR后排温",
"369 保留",
"370 保留",
"371 保留",
"372 保留",
"373 保留",
"374 保留",
"375 保留",
"376 传感器差值通道1数据",
"377 传感器差值通道2数据",
"378 传感器差值通道3数据",
"379 传感器差值通道4数据",
"380 传感器平均值通道1数据",
"381 传感器平均值通道2数据",
"382 传感器平均值通道3数据",
"383 保留",
"384 保留",
"385 保留",
"386 保留",
"387 控制器型号",
"388 控制器软件版本",
"389 控制器硬件版本",
"390 发布年",
"391 发布月",
"392 发布日",
"393 保留78",
"394 历史记录总数",
"395 控制器时间年",
"396 控制器时间月",
"397 控制器时间日",
"398 控制器时间星期",
"399 控制器时间时",
"400 控制器时间分",
"401 控制器时间秒",
"402 保留",
"403 保留",
"404 保留",
"405 保留",
"406 保留",
"407 保留",
"408 传感器1电阻",
"409 传感器2电阻",
"410 传感器3电阻",
"411 传感器4电阻",
"412 传感器5电阻",
"413 传感器6电流",
"414 传感器7电流",
"415 传感器8电流",
"416 传感器9电压",
"417 传感器10电压",
"418 保留",
"419 保留",
"420 保留",
"421 保留",
"422 保留",
"423 保留",
"424 DIN16A_1输入口状态",
"425 DIN16A_2输入口状态",
"426 DOUT16B_1输出口状态",
"427 DOUT16B_2输出口状态",
"428 保留",
"429 保留",
"430 保留",
"431 保留",
"432 AIN8传感器1数据_1",
"433 AIN8传感器2数据_1",
"434 AIN8传感器3数据_1",
"435 AIN8传感器4数据_1",
"436 AIN8传感器5数据_1",
"437 AIN8传感器6数据_1",
"438 AIN8传感器7数据_1",
"439 AIN8传感器8数据_1",
"440 AIN8传感器1数据_2",
"441 AIN8传感器2数据_2",
"442 AIN8传感器3数据_2",
"443 AIN8传感器4数据_2",
"444 AIN8传感器5数据_2",
"445 AIN8传感器6数据_2",
"446 AIN8传感器7数据_2",
"447 AIN8传感器8数据_2",
"448 AIN8传感器1数据_3",
"449 AIN8传感器2数据_3",
"450 AIN8传感器3数据_3",
"451 AIN8传感器4数据_3",
"452 AIN8传感器5数据_3",
"453 AIN8传感器6数据_3",
"454 AIN8传感器7数据_3",
"455 AIN8传感器8数据_3",
"456 AIN8传感器1数据_4",
"457 AIN8传感器2数据_4",
"458 AIN8传感器3数据_4",
"459 AIN8传感器4数据_4",
"460 AIN8传感器5数据_4",
"461 AIN8传感器6数据_4",
"462 AIN8传感器7数据_4",
"463 AIN8传感器8数据_4",
"464 AIN23传感器1数据_1",
"465 AIN23传感器2数据_1",
"466 AIN23传感器3数据_1",
"467 AIN23传感器4数据_1",
"468 AIN23传感器5数据_1",
"469 AIN23传感器6数据_1",
"470 AIN23传感器7数据_1",
"471 AIN23传感器8数据_1",
"472 AIN23传感器9数据_1",
"473 AIN23传感器10数据_1",
"474 AIN23传感器11数据_1",
"475 AIN23传感器12数据_1",
"476 AIN23传感器13数据_1",
"477 AIN23传感器14数据_1",
"478 AIN23传感器15数据_1",
"479 AIN23传感器16数据_1",
"480 AIN23传感器17数据_1",
"481 AIN23传感器18数据_1",
"482 AIN23传感器19数据_1",
"483 AIN23传感器20数据_1",
"484 AIN23传感器21数据_1",
"485 AIN23传感器22数据_1",
"486 AIN23传感器23数据_1",
"487 保留",
"488 AIN23传感器1数据_2",
"489 AIN23传感器2数据_2",
"490 AIN23传感器3数据_2",
"491 AIN23传感器4数据_2",
"492 AIN23传感器5数据_2",
"493 AIN23传感器6数据_2",
"494 AIN23传感器7数据_2",
"495 AIN23传感器8数据_2",
"496 AIN23传感器9数据_2",
"497 AIN23传感器10数据_2",
"498 AIN23传感器11数据_2",
"499 AIN23传感器12数据_2",
"500 AIN23传感器13数据_2",
"501 AIN23传感器14数据_2",
"502 AIN23传感器15数据_2",
"503 AIN23传感器16数据_2",
"504 AIN23传感器17数据_2",
"505 AIN23传感器18数据_2",
"506 AIN23传感器19数据_2",
"507 AIN23传感器20数据_2",
"508 AIN23传感器21数据_2",
"509 AIN23传感器22数据_2",
"510 AIN23传感器23数据_2",
"511 保留",
"512 AIN16M01传感器1数据",
"513 AIN16M01传感器2数据",
"514 AIN16M01传感器3数据",
"515 AIN16M01传感器4数据",
"516 AIN16M01传感器5数据",
"517 AIN16M01传感器6数据",
"518 AIN16M01传感器7数据",
"519 AIN16M01传感器8数据",
"520 AIN16M01传感器9数据",
"521 AIN16M01传感器10数据",
"522 AIN16M01传感器11数据",
"523 AIN16M01传感器12数据",
"524 AIN16M01输出电流1",
"525 AIN16M01输出电流2",
"526 AIN16M01输出电流3",
"527 保留",
"528 保留",
"529 保留",
"530 RPU560B转速数据",
"531 RPU560B传感器1数据",
"532 RPU560B传感器2数据",
"533 RPU560B输入口状态",
"534 RPU560B输出口状态",
"535 保留",
"536 保留",
"537 保留",
"538 保留",
"539 保留",
"540 MIO14转速数据",
"541 MIO14传感器1数据",
"542 MIO14传感器2数据",
"543 MIO14输入口状态",
"544 MIO14输出口状态"}
    ''' <summary>
    ''' Same 545 positions as Def_XY_Str_RC. Built-in sensor n is at 307 + n, and ECU sensor n (1 to
    ''' 16) at 334 + n. AIN8 module m sensor s is at 431 + 8(m − 1) + s, so module 4 sensor 8 is
    ''' 463. AIN23 module 1 and module 2 sensor s are at 463 + s and 487 + s, with 487 and 511
    ''' reserved, and AIN16M01 sensor s is at 511 + s. Values split over two entries (323/324,
    ''' 352/353, 361/362 and 363/364) list the high part first.
    ''' </summary>
    Public Def_XY_Str_RE As Object() = {"000 Not Used",
"001 Common Alarm",
"002 Stop 1",
"003 Stop 2",
"004 Stop 3",
"005 Stop 4",
"006 Stop 5",
"007 Stop 6",
"008 Stop 7",
"009 Stop 8",
"010 Stop 9",
"011 Stop 10",
"012 Stop 11",
"013 Stop 12",
"014 Stop 13",
"015 Stop 14",
"016 Stop 15",
"017 Stop 16",
"018 Stop 17",
"019 Stop 18",
"020 Stop 19",
"021 Stop 20",
"022 Stop 21",
"023 Stop 22",
"024 Stop 23",
"025 Stop 24",
"026 Stop 25",
"027 Stop 26",
"028 Stop 27",
"029 Stop 28",
"030 Stop 29",
"031 Stop 30",
"032 Stop 31",
"033 Stop 32",
"034 Stop 33",
"035 Stop 34",
"036 Stop 35",
"037 Stop 36",
"038 Stop 37",
"039 Stop 38",
"040 Stop 39",
"041 Stop 40",
"042 Stop 41",
"043 Stop 42",
"044 Stop 43",
"045 Stop 44",
"046 Stop 45",
"047 Stop 46",
"048 Stop 47",
"049 Stop 48",
"050 Stop 49",
"051 Stop 50",
"052 Stop 51",
"053 Unload 1",
"054 Unload 2",
"055 Unload 3",
"056 Unload 4",
"057 Unload 5",
"058 Unload 6",
"059 Unload 7",
"060 Unload 8",
"061 Unload 9",
"062 Unload 10",
"063 Unload 11",
"064 Unload 12",
"065 Unload 13",
"066 Unload 14",
"067 Unload 15",
"068 Unload 16",
"069 Unload 17",
"070 Unload 18",
"071 Unload 19",
"072 Unload 20",
"073 Unload 21",
"074 Unload 22",
"075 Unload 23",
"076 Unload 24",
"077 Unload 25",
"078 Unload 26",
"079 Unload 27",
"080 Unload 28",
"081 Unload 29",
"082 Unload 30",
"083 Unload 31",
"084 Unload 32",
"085 Unload 33",
"086 Unload 34",
"087 Unload 35",
"088 Unload 36",
"089 Unload 37",
"090 Unload 38",
"091 Unload 39",
"092 Unload 40",
"093 Unload 41",
"094 Unload 42",
"095 Unload 43",
"096 Unload 44",
"097 Unload 45",
"098 Unload 46",
"099 Unload 47",
"100 Unload 48",
"101 Unload 49",
"102 Unload 50",
"103 Alarm 1",
"104 Alarm 2",
"105 Alarm 3",
"106 Alarm 4",
"107 Alarm 5",
"108 Alarm 6",
"109 Alarm 7",
"110 Alarm 8",
"111 Alarm 9",
"112 Alarm 10",
"113 Alarm 11",
"114 Alarm 12",
"115 Alarm 13",
"116 Alarm 14",
"117 Alarm 15",
"118 Alarm 16",
"119 Alarm 17",
"120 Alarm 18",
"121 Alarm 19",
"122 Alarm 20",
"123 Alarm 21",
"124 Alarm 22",
"125 Alarm 23",
"126 Alarm 24",
"127 Alarm 25",
"128 Alarm 26",
"129 Alarm 27",
"130 Alarm 28",
"131 Alarm 29",
"132 Alarm 30",
"133 Alarm 31",
"134 Alarm 32",
"135 Alarm 33",
"136 Alarm 34",
"137 Alarm 35",
"138 Alarm 36",
"139 Alarm 37",
"140 Alarm 38",
"141 Alarm 39",
"142 Alarm 40",
"143 Alarm 41",
"144 Alarm 42",
"145 Alarm 43",
"146 Alarm 44",
"147 Alarm 45",
"148 Alarm 46",
"149 Alarm 47",
"150 Alarm 48",
"151 Alarm 49",
"152 Alarm 50",
"153 Warn 1",
"154 Warn 2",
"155 Warn 3",
"156 Warn 4",
"157 Warn 5",
"158 Warn 6",
"159 Warn 7",
"160 Warn 8",
"161 Warn 9",
"162 Warn 10",
"163 Warn 11",
"164 Warn 12",
"165 Warn 13",
"166 Warn 14",
"167 Warn 15",
"168 Warn 16",
"169 Warn 17",
"170 Warn 18",
"171 Warn 19",
"172 Warn 20",
"173 Warn 21",
"174 Warn 22",
"175 Warn 23",
"176 Warn 24",
"177 Warn 25",
"178 Warn 26",
"179 Warn 27",
"180 Warn 28",
"181 Warn 29",
"182 Warn 30",
"183 Warn 31",
"184 Warn 32",
"185 Warn 33",
"186 Warn 34",
"187 Warn 35",
"188 Warn 36",
"189 Warn 37",
"190 Warn 38",
"191 Warn 39",
"192 Warn 40",
"193 Warn 41",
"194 Warn 42",
"195 Warn 43",
"196 Warn 44",
"197 Warn 45",
"198 Warn 46",
"199 Warn 47",
"200 Warn 48",
"201 Warn 49",
"202 Warn 50",
"203 Indication 1",
"204 Indication 2",
"205 Indication 3",
"206 Indication 4",
"207 Indication 5",
"208 Indication 6",
"209 Reserved",
"210 Reserved",
"211 Reserved",
"212 Reserved",
"213 Reserved",
"214 Reserved",
"215 Reserved",
"216 Reserved",
"217 Reserved",
"218 Reserved",
"219 Reserved",
"220 Reserved",
"221 Reserved",
"222 Reserved",
"223 Reserved",
"224 Reserved",
"225 Reserved",
"226 Reserved",
"227 Reserved",
"228 Reserved",
"229 Reserved",
"230 Reserved",
"231 Reserved",
"232 Reserved",
"233 Reserved",
"234 Reserved",
"235 Reserved",
"236 Reserved",
"237 Reserved",
"238 Reserved",
"239 Reserved",
"240 Reserved",
"241 Reserved",
"242 Reserved",
"243 Reserved",
"244 Reserved",
"245 Reserved",
"246 Reserved",
"247 Reserved",
"248 Reserved",
"249 Reserved",
"250 Reserved",
"251 Reserved",
"252 Reserved",
"253 Reserved",
"254 Reserved",
"255 Reserved",
"256 Reserved",
"257 Reserved",
"258 Reserved",
"259 Reserved",
"260 Reserved",
"261 Reserved",
"262 Reserved",
"263 Reserved",
"264 Reserved",
"265 Reserved",
"266 Reserved",
"267 Reserved",
"268 Reserved",
"269 Reserved",
"270 Reserved",
"271 Reserved",
"272 Reserved",
"273 Reserved",
"274 Reserved",
"275 Reserved",
"276 Reserved",
"277 Reserved",
"278 Reserved",
"279 Reserved",
"280 Reserved",
"281 Reserved",
"282 Reserved",
"283 Reserved",
"284 Reserved",
"285 Reserved",
"286 Reserved",
"287 Reserved",
"288 Reserved",
"289 Reserved",
"290 Reserved",
"291 Reserved",
"292 Reserved",
"293 Reserved",
"294 Reserved",
"295 Reserved",
"296 Reserved",
"297 Reserved",
"298 Reserved",
"299 Reserved",
"300 Reserved",
"301 Input1-16 Status",
"302 Input17-18 Status",
"303 Output1-14 Status",
"304 Reserved",
"305 Reserved",
"306 Reserved",
"307 Speed",
"308 Sensor 1",
"309 Sensor 2",
"310 Sensor 3",
"311 Sensor 4",
"312 Sensor 5",
"313 Sensor 6",
"314 Sensor 7",
"315 Sensor 8",
"316 Sensor 9",
"317 Sensor 10",
"318 Power Supply1 Volt.",
"319 Power Supply2 Volt.",
"320 Charger Volt.",
"321 Engine Status",
"322 Status Delay",
"323 Total Running Time(Hour) H",
"324 Total Running Time(Hour) L",
"325 Total Start Times",
"326 Remote Start",
"327 Remote Start Delay",
"328 Reserved",
"329 Reserved",
"330 ECU Number",
"331 ECU Speed",
"332 ECU Coolant Temp.",
"333 ECU Engine Oil Temp.",
"334 ECU Engine Oil Pressure",
"335 ECU Sensor1",
"336 ECU Sensor2",
"337 ECU Sensor3",
"338 ECU Sensor4",
"339 ECU Sensor5",
"340 ECU Sensor6",
"341 ECU Sensor7",
"342 ECU Sensor8",
"343 ECU Sensor9",
"344 ECU Sensor10",
"345 ECU Sensor11",
"346 ECU Sensor12",
"347 ECU Sensor13",
"348 ECU Sensor14",
"349 ECU Sensor15",
"350 ECU Sensor16",
"351 Fuel Comsumption",
"352 Total Fuel Comsump. H",
"353 Total Fuel Comsump. L",
"354 Reserved",
"355 Pedal Position",
"356 Fuel Filter Diff",
"357 Oil Filter Diff",
"358 Crankcase Press.",
"359 Air Inlet Press.",
"360 Gear Press.",
"361 Inj Meter Rail H",
"362 Inj Meter Rail L",
"363 Engine Hours H",
"364 Engine Hours L",
"365 SCRTank Level",
"366 SCRTank Temp",
"367 EXH Temp.Before",
"368 EXH Temp.After",
"369 Reserved",
"370 Reserved",
"371 Reserved",
"372 Reserved",
"373 Reserved",
"374 Reserved",
"375 Reserved",
"376 Diff. Sensor1",
"377 Diff. Sensor2",
"378 Diff. Sensor3",
"379 Diff. Sensor4",
"380 Avg. Sensor1",
"381 Avg. Sensor2",
"382 Avg. Sensor3",
"383 Reserved",
"384 Reserved",
"385 Reserved",
"386 Reserved",
"387 Controller Model",
"388 Software Version",
"389 Hardware Version",
"390 Year",
"391 Month",
"392 Day",
"393 Reserved",
"394 History Record Count",
"395 Controller Year",
"396 Controller Month",
"397 Controller Day",
"398 Controller Weekday",
"399 Controller Hour",
"400 Controller Minute",
"401 Controller Second",
"402 Reserved",
"403 Reserved",
"404 Reserved",
"405 Reserved",
"406 Reserved",
"407 Reserved",
"408 Sensor1 Resistor",
"409 Sensor2 Resistor",
"410 Sensor3 Resistor",
"411 Sensor4 Resistor",
"412 Sensor5 Resistor",
"413 Sensor6 Current",
"414 Sensor7 Current",
"415 Sensor8 Current",
"416 Sensor9 Voltage",
"417 Sensor10 Voltage",
"418 Reserved",
"419 Reserved",
"420 Reserved",
"421 Reserved",
"422 Reserved",
"423 Reserved",
"424 DIN16A_1 Input Status",
"425 DIN16A_2 Input Status",
"426 DOUT16B_1 Output Status",
"427 DOUT16B_2 Output Status",
"428 Reserved",
"429 Reserved",
"430 Reserved",
"431 Reserved",
"432 AIN8-1 1",
"433 AIN8-1 2",
"434 AIN8-1 3",
"435 AIN8-1 4",
"436 AIN8-1 5",
"437 AIN8-1 6",
"438 AIN8-1 7",
"439 AIN8-1 8",
"440 AIN8-2 1",
"441 AIN8-2 2",
"442 AIN8-2 3",
"443 AIN8-2 4",
"444 AIN8-2 5",
"445 AIN8-2 6",
"446 AIN8-2 7",
"447 AIN8-2 8",
"448 AIN8-3 1",
"449 AIN8-3 2",
"450 AIN8-3 3",
"451 AIN8-3 4",
"452 AIN8-3 5",
"453 AIN8-3 6",
"454 AIN8-3 7",
"455 AIN8-3 8",
"456 AIN8-4 1",
"457 AIN8-4 2",
"458 AIN8-4 3",
"459 AIN8-4 4",
"460 AIN8-4 5",
"461 AIN8-4 6",
"462 AIN8-4 7",
"463 AIN8-4 8",
"464 AIN23-1 1",
"465 AIN23-1 2",
"466 AIN23-1 3",
"467 AIN23-1 4",
"468 AIN23-1 5",
"469 AIN23-1 6",
"470 AIN23-1 7",
"471 AIN23-1 8",
"472 AIN23-1 9",
"473 AIN23-1 10",
"474 AIN23-1 11",
"475 AIN23-1 12",
"476 AIN23-1 13",
"477 AIN23-1 14",
"478 AIN23-1 15",
"479 AIN23-1 16",
"480 AIN23-1 17",
"481 AIN23-1 18",
"482 AIN23-1 19",
"483 AIN23-1 20",
"484 AIN23-1 21",
"485 AIN23-1 22",
"486 AIN23-1 23",
"487 Reserved",
"488 AIN23-2 1",
"489 AIN23-2 2",
"490 AIN23-2 3",
"491 AIN23-2 4",
"492 AIN23-2 5",
"493 AIN23-2 6",
"494 AIN23-2 7",
"495 AIN23-2 8",
"496 AIN23-2 9",
"497 AIN23-2 10",
"498 AIN23-2 11",
"499 AIN23-2 12",
"500 AIN23-2 13",
"501 AIN23-2 14",
"502 AIN23-2 15",
"503 AIN23-2 16",
"504 AIN23-2 17",
"505 AIN23-2 18",
"506 AIN23-2 19",
"507 AIN23-2 20",
"508 AIN23-2 21",
"509 AIN23-2 22",
"510 AIN23-2 23",
"511 Reserved",
"512 AIN16M01-1",
"513 AIN16M01-2",
"514 AIN16M01-3",
"515 AIN16M01-4",
"516 AIN16M01-5",
"517 AIN16M01-6",
"518 AIN16M01-7",
"519 AIN16M01-8",
"520 AIN16M01-9",
"521 AIN16M01-10",
"522 AIN16M01-11",
"523 AIN16M01-12",
"524 AIN16M01 Output Current1",
"525 AIN16M01 Output Current2",
"526 AIN16M01 Output Current3",
"527 Reserved",
"528 Reserved",
"529 Reserved",
"530 RPU560B Speed",
"531 RPU560B Sensor1",
"532 RPU560B Sensor2",
"533 RPU560B Input Status",
"534 RPU560B Output Status",
"535 Reserved",
"536 Reserved",
"537 Reserved",
"538 Reserved",
"539 Reserved",
"540 MIO14 Speed",
"541 MIO14 Sensor1",
"542 MIO14 Sensor2",
"543 MIO14 Input Status",
"544 MIO14 Output Status"}
    '事件记录
    Public EventLogging_C = {"机旁开机", "机旁停机", "遥控输入开机", "遥控输入停机", "遥控远传开机", "遥控远传停机", "自动单线开机", "自动单线停机", _
                              "自动双线开机", "自动双线停机", "越控有效", "越控无效", "控制器上电", "转换到机旁模式", "转换到遥控模式", "转换到自动模式", "强制起动"}
    ''' <summary>
    ''' Event names: 17 entries in both languages, without number prefixes. Indices 0 to 9 form
    ''' start/stop pairs, start at the even index and stop at the odd one, for local, remote input,
    ''' remote monitoring, single-wire auto and dual-wire auto. Entries 10 and 11 are override on
    ''' and off, 12 is power on, 13 to 15 are changes to local, remote and auto mode, and 16 is a
    ''' forced start.
    ''' </summary>
    Public EventLogging_E = {"Local Start", "Local Stop", "Remote Input Start", "Remote Input Stop", "Remote Monitoring Start", "Remote Monitoring Stop", "Auto Single-wire Start", "Auto Single-wire Stop", _
                              "Auto Dual-wire Start", "Auto Dual-wire Stop", "Override Active", "Override Inactive", "Power On", "Transform Local Mode", "Transform Remote Mode", "Transform Auto Mode", "Force Start"}
End Module
