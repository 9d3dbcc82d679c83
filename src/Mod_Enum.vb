''' <summary>
''' Defines offset tables as enums, plus base-address constants, for a controller and its expansion
''' modules. The tables cover live monitoring values, packed alarm and status flags, per-channel
''' configuration blocks and string slots. No code runs here; every offset comes from enum ordinals,
''' which VB numbers from 0 and continues after any explicit value, so adding, removing or
''' reordering one member moves every later offset. Per-channel configuration enums step by the 总数
''' of a per-field enum, e.g. Sensor_Config.总数 is 45 and each sensor block in HMC9000_Config_Sensor
''' starts 45 further on. Many flag enums hold exactly sixteen positions, 0 to 15, and their
''' JianKongN names line up with ordinals of HMC9000_JianKongBitData.
''' </summary>
Module Mod_Enum

#Region "状态监视地址"
    ''' <summary>
    ''' Ordinals run 0 through 243 without gaps, then 总数 is forced to 300, so 244 to 299 have no
    ''' name here but still fall inside a range sized by 总数. Reserved labels equal their ordinals
    ''' only up to 保留28. Two-word counters store the high word first, e.g. 累计运行时间小时高位 is 22 and 低位
    ''' is 23, and 累计燃油消耗高位 is 51 and 低位 is 52.
    ''' </summary>
    Public Enum HMC9000_JianKong
        输入口1状态
        输入口17状态
        输出口1状态
        保留3
        保留4
        保留5
        转速
        传感器1数据
        传感器2数据
        传感器3数据
        传感器4数据
        传感器5数据
        传感器6数据
        传感器7数据
        传感器8数据
        传感器9数据
        传感器10数据
        电源1电压
        电源2电压
        充电机电压
        发动机状态
        发动机状态延时
        累计运行时间小时高位
        累计运行时间小时低位
        累计开机次数
        远程开机状态
        远程开机延时
        保留27
        保留28
        ''' <summary>
        ''' The ECU-sourced values begin here at ordinal 29, so ECU转速 is 30, ECU冷却液温度 31, ECU机油温度 32
        ''' and ECU机油压力 33.
        ''' </summary>
        ECU报警个数
        ECU转速
        ECU冷却液温度
        ECU机油温度
        ECU机油压力
        冷却液位
        机油温度
        冷却液压力
        燃油压力
        燃油温度
        进气口温度
        排气口温度
        涡轮压力
        扭矩百分比
        负载百分比
        海水压力
        ECU温度
        左排气温度
        右排气温度
        低温冷却水温度
        低温冷却水压力
        燃油消耗
        累计燃油消耗高位
        累计燃油消耗低位
        扭矩百分比_显示
        油门踏板位置
        燃油滤压力差
        滑油滤压力差
        曲轴箱压力
        进气压力
        齿轮箱压力
        轨压H
        轨压L
        运行小时H
        运行小时L
        尿素液位
        尿素温度
        SCR前排温
        ''' <summary>
        ''' SCR后排温 is ordinal 67; from here on the reserved labels no longer match their positions
        ''' (保留54 is 68, 保留60 is 74), so find a position by counting members, not from a label.
        ''' </summary>
        SCR后排温
        保留54
        保留55
        保留56
        保留57
        保留58
        保留59
        保留60
        传感器差值通道1数据
        传感器差值通道2数据
        传感器差值通道3数据
        传感器差值通道4数据
        传感器平均值通道1数据
        传感器平均值通道2数据
        传感器平均值通道3数据
        保留68
        保留69
        保留70
        保留71
        控制器型号
        控制器软件版本
        控制器硬件版本
        发布年
        发布月
        发布日
        保留78
        历史记录总数
        控制器时间年
        控制器时间月
        控制器时间日
        控制器时间星期
        控制器时间时
        控制器时间分
        控制器时间秒
        排气挡板打开延时
        排气挡板关闭延时
        百叶窗打开延时
        百叶窗关闭延时
        前预润滑输出延时
        后预润滑输出延时
        传感器1电阻
        传感器2电阻
        传感器3电阻
        传感器4电阻
        传感器5电阻
        传感器6电流
        传感器7电流
        传感器8电流
        传感器9电压
        传感器10电压
        循环预润滑输出
        保留104
        保留105
        保留106
        保留107
        保留108
        ''' <summary>
        ''' The four expansion I/O state words are 123 to 126, one per DIN16A or DOUT16B module,
        ''' with 保留104 to 保留108 (118 to 122) before them and 保留113 to 保留116 (127 to 130) after.
        ''' </summary>
        DIN16A_1输入口状态
        DIN16A_2输入口状态
        DOUT16B_1输出口状态
        DOUT16B_2输出口状态
        保留113
        保留114
        保留115
        保留116
        ''' <summary>
        ''' AIN8 values take 32 consecutive ordinals from 131, so module m sensor s is at 131 +
        ''' 8*(m-1) + (s-1); AIN8传感器3数据_2 gives 131 + 8 + 2 = 141.
        ''' </summary>
        AIN8传感器1数据_1
        AIN8传感器2数据_1
        AIN8传感器3数据_1
        AIN8传感器4数据_1
        AIN8传感器5数据_1
        AIN8传感器6数据_1
        AIN8传感器7数据_1
        AIN8传感器8数据_1
        AIN8传感器1数据_2
        AIN8传感器2数据_2
        AIN8传感器3数据_2
        AIN8传感器4数据_2
        AIN8传感器5数据_2
        AIN8传感器6数据_2
        AIN8传感器7数据_2
        AIN8传感器8数据_2
        AIN8传感器1数据_3
        AIN8传感器2数据_3
        AIN8传感器3数据_3
        AIN8传感器4数据_3
        AIN8传感器5数据_3
        AIN8传感器6数据_3
        AIN8传感器7数据_3
        AIN8传感器8数据_3
        AIN8传感器1数据_4
        AIN8传感器2数据_4
        AIN8传感器3数据_4
        AIN8传感器4数据_4
        AIN8传感器5数据_4
        AIN8传感器6数据_4
        AIN8传感器7数据_4
        AIN8传感器8数据_4
        ''' <summary>
        ''' AIN23 module 1 holds 23 values at 163 to 185 and one reserved slot at 186, so sensor s
        ''' of module 1 is 162 + s.
        ''' </summary>
        AIN23传感器1数据_1
        AIN23传感器2数据_1
        AIN23传感器3数据_1
        AIN23传感器4数据_1
        AIN23传感器5数据_1
        AIN23传感器6数据_1
        AIN23传感器7数据_1
        AIN23传感器8数据_1
        AIN23传感器9数据_1
        AIN23传感器10数据_1
        AIN23传感器11数据_1
        AIN23传感器12数据_1
        AIN23传感器13数据_1
        AIN23传感器14数据_1
        AIN23传感器15数据_1
        AIN23传感器16数据_1
        AIN23传感器17数据_1
        AIN23传感器18数据_1
        AIN23传感器19数据_1
        AIN23传感器20数据_1
        AIN23传感器21数据_1
        AIN23传感器22数据_1
        AIN23传感器23数据_1
        保留172
        ''' <summary>
        ''' Module 2 begins 24 after module 1, so sensor s is 186 + s; AIN23传感器23数据_2 is 209 and
        ''' 保留196 is 210.
        ''' </summary>
        AIN23传感器1数据_2
        AIN23传感器2数据_2
        AIN23传感器3数据_2
        AIN23传感器4数据_2
        AIN23传感器5数据_2
        AIN23传感器6数据_2
        AIN23传感器7数据_2
        AIN23传感器8数据_2
        AIN23传感器9数据_2
        AIN23传感器10数据_2
        AIN23传感器11数据_2
        AIN23传感器12数据_2
        AIN23传感器13数据_2
        AIN23传感器14数据_2
        AIN23传感器15数据_2
        AIN23传感器16数据_2
        AIN23传感器17数据_2
        AIN23传感器18数据_2
        AIN23传感器19数据_2
        AIN23传感器20数据_2
        AIN23传感器21数据_2
        AIN23传感器22数据_2
        AIN23传感器23数据_2
        保留196
        ''' <summary>
        ''' AIN16M01 uses 211 to 222 for its twelve sensor values and 223 to 225 for the three
        ''' output currents, then three reserved slots up to 228.
        ''' </summary>
        AIN16M01传感器1数据
        AIN16M01传感器2数据
        AIN16M01传感器3数据
        AIN16M01传感器4数据
        AIN16M01传感器5数据
        AIN16M01传感器6数据
        AIN16M01传感器7数据
        AIN16M01传感器8数据
        AIN16M01传感器9数据
        AIN16M01传感器10数据
        AIN16M01传感器11数据
        AIN16M01传感器12数据
        AIN16M01输出电流1
        AIN16M01输出电流2
        AIN16M01输出电流3
        保留212
        保留213
        保留214
        ''' <summary>
        ''' RPU560B takes 229 to 233, five reserved slots follow, and MIO14 repeats the same
        ''' five-field pattern at 239 to 243.
        ''' </summary>
        RPU560B转速数据
        RPU560B传感器1数据
        RPU560B传感器2数据
        RPU560B输入口状态
        RPU560B输出口状态
        保留220
        保留221
        保留222
        保留223
        保留224
        ''' <summary>
        ''' MIO14输出口状态 is 243, the last named ordinal, because the 总数 that follows is assigned
        ''' explicitly instead of continuing at 244.
        ''' </summary>
        MIO14转速数据
        MIO14传感器1数据
        MIO14传感器2数据
        MIO14输入口状态
        MIO14输出口状态
        总数 = 300
    End Enum

    ''' <summary>
    ''' Reserved labels equal their ordinals throughout, ending with 保留208, so 总数 is 209. The number
    ''' in a JianKongN enum name equals the ordinal here of the label it opens with. For example,
    ''' 超速警告 is 152 here and is also the first member of JianKong152, and 输入口指示1 is 202 and matches
    ''' JianKong202.
    ''' </summary>
    Public Enum HMC9000_JianKongBitData
        公共报警状态
        对外消防泵合排
        紧急停机报警
        保留3
        安保紧急停机
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        传感器报警停机1
        传感器报警停机2
        输入口停机1
        输入口停机2
        ''' <summary>
        ''' Shutdown, derating, alarm and warning sections repeat with a stride of 50:
        ''' AIN8_1传感器报警停机1 is 16, AIN8_1传感器减载1 is 66, AIN8_1传感器报警1 is 116 and AIN8_1传感器警告1 is 166.
        ''' </summary>
        AIN8_1传感器报警停机1
        AIN8_1传感器报警停机2
        AIN8_1传感器报警停机3
        AIN8_1传感器报警停机4
        AIN8_1传感器报警停机5
        AIN8_1传感器报警停机6
        扩展1输入口停机
        扩展2输入口停机
        ''' <summary>
        ''' PLC停机1 and PLC停机2 are 24 and 25, the same numbers as JianKong24 and JianKong25, which
        ''' split the twenty PLC shutdown flags into 16 plus 4.
        ''' </summary>
        PLC停机1
        PLC停机2
        ''' <summary>
        ''' The four ECU custom-sensor entries are 26 to 29, the same numbers as JianKong26 to
        ''' JianKong29, each of which packs sensors as 高, 低 and a reserved slot.
        ''' </summary>
        ECU自定义传感器停机1
        ECU自定义传感器停机2
        ECU自定义传感器停机3
        ECU自定义传感器停机4
        ''' <summary>
        ''' AIN23_1 takes 30 to 34 and AIN23_2 takes 35 to 39, matching the JianKong30 to JianKong39
        ''' layouts. AIN16_M01 takes 40 to 42, matching JianKong40 to JianKong42.
        ''' </summary>
        AIN23_1传感器停机1
        AIN23_1传感器停机2
        AIN23_1传感器停机3
        AIN23_1传感器停机4
        AIN23_1传感器停机5
        AIN23_2传感器停机1
        AIN23_2传感器停机2
        AIN23_2传感器停机3
        AIN23_2传感器停机4
        AIN23_2传感器停机5
        AIN16_M01传感器停机1
        AIN16_M01传感器停机2
        AIN16_M01传感器停机3
        保留43
        保留44
        保留45
        保留46
        保留47
        保留48
        保留49
        保留50
        保留51
        超速减载
        保留53
        保留54
        保留55
        保留56
        保留57
        保留58
        保留59
        保留60
        保留61
        传感器减载1
        传感器减载2
        输入口减载1
        输入口减载2
        ''' <summary>
        ''' The derating section starts 50 after the shutdown section; its 超速减载 at 52 corresponds to
        ''' JianKong52, where 超速减载 is position 1.
        ''' </summary>
        AIN8_1传感器减载1
        AIN8_1传感器减载2
        AIN8_1传感器减载3
        AIN8_1传感器减载4
        AIN8_1传感器减载5
        AIN8_1传感器减载6
        扩展1输入口减载
        扩展2输入口减载
        PLC减载1
        PLC减载2
        ECU自定义传感器减载1
        ECU自定义传感器减载2
        ECU自定义传感器减载3
        ECU自定义传感器减载4
        AIN23_1传感器减载1
        AIN23_1传感器减载2
        AIN23_1传感器减载3
        AIN23_1传感器减载4
        AIN23_1传感器减载5
        AIN23_2传感器减载1
        AIN23_2传感器减载2
        AIN23_2传感器减载3
        AIN23_2传感器减载4
        AIN23_2传感器减载5
        AIN16_M01传感器减载1
        AIN16_M01传感器减载2
        AIN16_M01传感器减载3
        保留93
        保留94
        保留95
        保留96
        保留97
        保留98
        保留99
        保留100
        保留101
        超速报警
        保留103
        保留104
        保留105
        保留106
        保留107
        保留108
        保留109
        保留110
        保留111
        传感器报警1
        传感器报警2
        输入口报警1
        输入口报警2
        ''' <summary>
        ''' The alarm section repeats the shutdown layout 100 higher, e.g. PLC报警1 is 124 against
        ''' PLC停机1 at 24.
        ''' </summary>
        AIN8_1传感器报警1
        AIN8_1传感器报警2
        AIN8_1传感器报警3
        AIN8_1传感器报警4
        AIN8_1传感器报警5
        AIN8_1传感器报警6
        扩展1输入口报警
        扩展2输入口报警
        PLC报警1
        PLC报警2
        ECU自定义传感器报警1
        ECU自定义传感器报警2
        ECU自定义传感器报警3
        ECU自定义传感器报警4
        AIN23_1传感器报警1
        AIN23_1传感器报警2
        AIN23_1传感器报警3
        AIN23_1传感器报警4
        AIN23_1传感器报警5
        AIN23_2传感器报警1
        AIN23_2传感器报警2
        AIN23_2传感器报警3
        AIN23_2传感器报警4
        AIN23_2传感器报警5
        AIN16_M01传感器报警1
        AIN16_M01传感器报警2
        AIN16_M01传感器报警3
        保留143
        保留144
        保留145
        保留146
        保留147
        保留148
        保留149
        保留150
        保留151
        超速警告
        ''' <summary>
        ''' Ordinals 153 to 158 head the communication, wiring, power, gas-pressure, trip and
        ''' electrical-warning groups spelled out bit by bit in JianKong153 to JianKong158.
        ''' </summary>
        RPU560通信失败警告
        输入口1断线警告
        电源故障
        发动机氨气压力低
        过压跳闸报警
        过压警告
        保留159
        保留160
        保留161
        传感器警告1
        传感器警告2
        输入口警告1
        输入口警告2
        AIN8_1传感器警告1
        AIN8_1传感器警告2
        AIN8_1传感器警告3
        AIN8_1传感器警告4
        AIN8_1传感器警告5
        AIN8_1传感器警告6
        扩展1输入口警告
        扩展2输入口警告
        PLC警告1
        PLC警告2
        ECU自定义传感器警告1
        ECU自定义传感器警告2
        ECU自定义传感器警告3
        ECU自定义传感器警告4
        AIN23_1传感器警告1
        AIN23_1传感器警告2
        AIN23_1传感器警告3
        AIN23_1传感器警告4
        AIN23_1传感器警告5
        AIN23_2传感器警告1
        AIN23_2传感器警告2
        AIN23_2传感器警告3
        AIN23_2传感器警告4
        AIN23_2传感器警告5
        AIN16_M01传感器警告1
        AIN16_M01传感器警告2
        AIN16_M01传感器警告3
        ''' <summary>
        ''' ECU_SPN报警1 to 3 are 193 to 195 and the two MIO14 entries follow at 196 and 197.
        ''' </summary>
        ECU_SPN报警1
        ECU_SPN报警2
        ECU_SPN报警3
        MIO14输入口警告
        MIO14欠速
        保留198
        保留199
        保留200
        保留201
        输入口指示1
        输入口指示2
        扩展1输入口指示
        扩展2输入口指示
        ''' <summary>
        ''' PLC指示1 is 206 and PLC指示2 is 207, matching JianKong206 (PLC inputs 1 to 16) and
        ''' JianKong207 (17 to 20).
        ''' </summary>
        PLC指示1
        PLC指示2
        保留208
        总数
    End Enum

    ''' <summary>
    ''' Sixteen positions, 0 to 15, with no 总数 member. The first labels of Bit0, Bit1 and Bit2 equal
    ''' HMC9000_JianKong ordinals 0, 1 and 2 (输入口1状态, 输入口17状态, 输出口1状态).
    ''' </summary>
    Public Enum HMC9000_JianKong_Bit0
        输入口1状态
        输入口2状态
        输入口3状态
        输入口4状态
        输入口5状态
        输入口6状态
        输入口7状态
        输入口8状态
        输入口9状态
        输入口10状态
        输入口11状态
        输入口12状态
        输入口13状态
        输入口14状态
        输入口15状态
        输入口16状态
    End Enum

    ''' <summary>
    ''' Inputs 17 and 18 take positions 0 and 1. The LED flags fill 8 to 15 as warning and shutdown
    ''' pairs, so each warning is even and its shutdown partner is the next odd position, e.g.
    ''' 超速警告LED状态 10 and 超速停机LED状态 11.
    ''' </summary>
    Public Enum HMC9000_JianKong_Bit1
        输入口17状态
        输入口18状态
        故障停机报警
        保留3
        排风门状态
        保留5
        保留6
        保留7
        公共警告LED状态
        公共停机LED状态
        超速警告LED状态
        超速停机LED状态
        水温高警告LED状态
        水温高停机LED状态
        油压低警告LED状态
        油压低停机LED状态
    End Enum

    ''' <summary>
    ''' Outputs 1 to 14 take positions 0 to 13, so output n is n - 1; 燃油输出状态 is 14 and 起动输出状态 is 15.
    ''' </summary>
    Public Enum HMC9000_JianKong_Bit2
        输出口1状态
        输出口2状态
        输出口3状态
        输出口4状态
        输出口5状态
        输出口6状态
        输出口7状态
        输出口8状态
        输出口9状态
        输出口10状态
        输出口11状态
        输出口12状态
        输出口13状态
        输出口14状态
        燃油输出状态
        起动输出状态
    End Enum

    ''' <summary>
    ''' Position 0 carries the same label as BitData ordinal 0. The five mode flags occupy 8 to 12,
    ''' and 仪表模式 is 15, so 总数 is 16.
    ''' </summary>
    Public Enum JianKong0
        公共报警状态
        公共停机报警
        公共减载报警
        公共报警
        公共警告报警
        齿轮箱正车
        齿轮箱倒车
        齿轮箱空车
        系统在机旁模式
        系统在遥控模式
        系统在自动模式
        系统在越控模式
        系统在应急模式
        电源状态
        正常运行状态
        仪表模式
        总数
    End Enum

    ''' <summary>
    ''' Six named states occupy 0 to 5. The reserved labels run one ahead of their positions, e.g.
    ''' 保留7 is position 6 and 保留16 is 15.
    ''' </summary>
    Public Enum JianKong1
        启动连锁状态
        排气挡板打开状态
        排气挡板关闭状态
        百叶窗打开状态
        百叶窗关闭状态
        齿轮箱连锁状态
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        保留16
        总数
    End Enum

    ''' <summary>
    ''' Reserved labels here follow their own count, not their positions: 保留0 is position 2, 保留4 is
    ''' 7 and 保留10 is 15.
    ''' </summary>
    Public Enum JianKong2
        紧急停机报警
        超速报警停机
        保留0
        速度信号丢失报警
        排气挡板故障
        齿轮箱油压过低
        百叶窗故障停机
        保留4
        保留5
        保留6
        远程紧急停机
        ''' <summary>
        ''' ECU报警停机 is position 11 and ECU通讯失败报警停机 is 12.
        ''' </summary>
        ECU报警停机
        ECU通讯失败报警停机
        水温高停机输入
        油压低停机输入
        保留10
        总数
    End Enum

    ''' <summary>
    ''' Every position is reserved; 总数 is still 16, the same as its named neighbours.
    ''' </summary>
    Public Enum JianKong3
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        保留16
        总数
    End Enum

    ''' <summary>
    ''' Opens with the same label as BitData ordinal 4; 安保超速停机 is position 6 and 7 to 15 are
    ''' reserved.
    ''' </summary>
    Public Enum JianKong4
        安保紧急停机
        安保输入口1停机
        安保输入口2停机
        安保输入口3停机
        安保输入口4停机
        安保输入口5停机
        安保超速停机
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        保留16
        总数
    End Enum


    ''' <summary>
    ''' JianKong5 to JianKong11 contain only reserved positions, each with 总数 16, and BitData
    ''' ordinals 5 to 11 are reserved too.
    ''' </summary>
    Public Enum JianKong5
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        保留16
        总数
    End Enum

    Public Enum JianKong6
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        保留16
        总数
    End Enum

    Public Enum JianKong7
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        保留16
        总数
    End Enum

    Public Enum JianKong8
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        保留16
        总数
    End Enum

    Public Enum JianKong9
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        保留16
        总数
    End Enum

    Public Enum JianKong10
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        保留16
        总数
    End Enum

    Public Enum JianKong11
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        保留16
        总数
    End Enum

    ''' <summary>
    ''' Sensors 1 to 10 use three consecutive flags each (高, 低, 开路), 30 flags spread over JianKong12
    ''' and JianKong13. Sensor k starts at flat index 3*(k-1), and a flat index of 16 or more lands
    ''' in JianKong13 at index minus 16. For example, sensor 6 starts at 15, so its 高 flag is the
    ''' last position here and its 低 flag is position 0 of JianKong13.
    ''' </summary>
    Public Enum JianKong12
        传感器1高报警停机
        传感器1低报警停机
        传感器1开路报警停机
        传感器2高报警停机
        传感器2低报警停机
        传感器2开路报警停机
        传感器3高报警停机
        传感器3低报警停机
        传感器3开路报警停机
        传感器4高报警停机
        传感器4低报警停机
        传感器4开路报警停机
        传感器5高报警停机
        传感器5低报警停机
        传感器5开路报警停机
        传感器6高报警停机
        总数
    End Enum

    ''' <summary>
    ''' Continues at flat index 16; sensor 10's 开路 flag is position 13 (flat 29), which leaves 14
    ''' and 15 reserved.
    ''' </summary>
    Public Enum JianKong13
        传感器6低报警停机
        传感器6开路报警停机
        传感器7高报警停机
        传感器7低报警停机
        传感器7开路报警停机
        传感器8高报警停机
        传感器8低报警停机
        传感器8开路报警停机
        传感器9高报警停机
        传感器9低报警停机
        传感器9开路报警停机
        传感器10高报警停机
        传感器10低报警停机
        传感器10开路报警停机
        保留15
        保留16
        总数
    End Enum

    ''' <summary>
    ''' Input n's shutdown flag is position n - 1; inputs 17 and 18 continue in JianKong15.
    ''' </summary>
    Public Enum JianKong14
        输入口1停机
        输入口2停机
        输入口3停机
        输入口4停机
        输入口5停机
        输入口6停机
        输入口7停机
        输入口8停机
        输入口9停机
        输入口10停机
        输入口11停机
        输入口12停机
        输入口13停机
        输入口14停机
        输入口15停机
        输入口16停机
        总数
    End Enum

    ''' <summary>
    ''' Inputs 17 and 18 take 0 and 1. The average-value sensors use three slots each from position
    ''' 7 (高, 低, reserved), so average n's 高 flag is 7 + 3*(n-1), e.g. average 3 at 13.
    ''' </summary>
    Public Enum JianKong15
        输入口17停机
        输入口18停机
        保留3
        保留4
        保留5
        保留6
        保留7
        传感器平均值1高停机
        传感器平均值1低停机
        保留10
        传感器平均值2高停机
        传感器平均值2低停机
        保留13
        传感器平均值3高停机
        传感器平均值3低停机
        保留16
        总数
    End Enum

    ''' <summary>
    ''' AIN8 modules 1 to 4 each give 8 sensors × 3 flags = 24, so 96 flags fill JianKong16 to
    ''' JianKong21. Flat index = 24*(m-1) + 3*(s-1) + t, with t = 0 for 高, 1 for 低 and 2 for 开路; the
    ''' enum is JianKong16 + index \ 16 and the position is index Mod 16. Example: module 2 sensor 3
    ''' 开路 gives 24 + 6 + 2 = 32, position 0 of JianKong18.
    ''' </summary>
    Public Enum JianKong16
        AIN8_1传感器1高报警停机
        AIN8_1传感器1低报警停机
        AIN8_1传感器1开路报警停机
        AIN8_1传感器2高报警停机
        AIN8_1传感器2低报警停机
        AIN8_1传感器2开路报警停机
        AIN8_1传感器3高报警停机
        AIN8_1传感器3低报警停机
        AIN8_1传感器3开路报警停机
        AIN8_1传感器4高报警停机
        AIN8_1传感器4低报警停机
        AIN8_1传感器4开路报警停机
        AIN8_1传感器5高报警停机
        AIN8_1传感器5低报警停机
        AIN8_1传感器5开路报警停机
        AIN8_1传感器6高报警停机
        总数
    End Enum

    ''' <summary>
    ''' Flat indices 16 to 31: module 1 ends at position 7 with sensor 8's 开路 flag, and module 2
    ''' starts at position 8.
    ''' </summary>
    Public Enum JianKong17
        AIN8_1传感器6低报警停机
        AIN8_1传感器6开路报警停机
        AIN8_1传感器7高报警停机
        AIN8_1传感器7低报警停机
        AIN8_1传感器7开路报警停机
        AIN8_1传感器8高报警停机
        AIN8_1传感器8低报警停机
        AIN8_1传感器8开路报警停机
        AIN8_2传感器1高报警停机
        AIN8_2传感器1低报警停机
        AIN8_2传感器1开路报警停机
        AIN8_2传感器2高报警停机
        AIN8_2传感器2低报警停机
        AIN8_2传感器2开路报警停机
        AIN8_2传感器3高报警停机
        AIN8_2传感器3低报警停机
        总数
    End Enum

    ''' <summary>
    ''' Flat indices 32 to 47, ending exactly on module 2 sensor 8 开路 at position 15.
    ''' </summary>
    Public Enum JianKong18
        AIN8_2传感器3开路报警停机
        AIN8_2传感器4高报警停机
        AIN8_2传感器4低报警停机
        AIN8_2传感器4开路报警停机
        AIN8_2传感器5高报警停机
        AIN8_2传感器5低报警停机
        AIN8_2传感器5开路报警停机
        AIN8_2传感器6高报警停机
        AIN8_2传感器6低报警停机
        AIN8_2传感器6开路报警停机
        AIN8_2传感器7高报警停机
        AIN8_2传感器7低报警停机
        AIN8_2传感器7开路报警停机
        AIN8_2传感器8高报警停机
        AIN8_2传感器8低报警停机
        AIN8_2传感器8开路报警停机
        总数
    End Enum

    ''' <summary>
    ''' Module 3 opens a fresh enum because its first flat index, 48, is a multiple of 16.
    ''' </summary>
    Public Enum JianKong19
        AIN8_3传感器1高报警停机
        AIN8_3传感器1低报警停机
        AIN8_3传感器1开路报警停机
        AIN8_3传感器2高报警停机
        AIN8_3传感器2低报警停机
        AIN8_3传感器2开路报警停机
        AIN8_3传感器3高报警停机
        AIN8_3传感器3低报警停机
        AIN8_3传感器3开路报警停机
        AIN8_3传感器4高报警停机
        AIN8_3传感器4低报警停机
        AIN8_3传感器4开路报警停机
        AIN8_3传感器5高报警停机
        AIN8_3传感器5低报警停机
        AIN8_3传感器5开路报警停机
        AIN8_3传感器6高报警停机
        总数
    End Enum

    Public Enum JianKong20
        AIN8_3传感器6低报警停机
        AIN8_3传感器6开路报警停机
        AIN8_3传感器7高报警停机
        AIN8_3传感器7低报警停机
        AIN8_3传感器7开路报警停机
        AIN8_3传感器8高报警停机
        AIN8_3传感器8低报警停机
        AIN8_3传感器8开路报警停机

        ''' <summary>
        ''' The blank line above does not change numbering; this is position 8, flat index 72 = 24 ×
        ''' 3, the start of module 4.
        ''' </summary>
        AIN8_4传感器1高报警停机
        AIN8_4传感器1低报警停机
        AIN8_4传感器1开路报警停机
        AIN8_4传感器2高报警停机
        AIN8_4传感器2低报警停机
        AIN8_4传感器2开路报警停机
        AIN8_4传感器3高报警停机
        AIN8_4传感器3低报警停机
        总数
    End Enum


    ''' <summary>
    ''' Ends at flat 95, the last of the 96 AIN8 flags, with no reserved padding.
    ''' </summary>
    Public Enum JianKong21
        AIN8_4传感器3开路报警停机
        AIN8_4传感器4高报警停机
        AIN8_4传感器4低报警停机
        AIN8_4传感器4开路报警停机
        AIN8_4传感器5高报警停机
        AIN8_4传感器5低报警停机
        AIN8_4传感器5开路报警停机
        AIN8_4传感器6高报警停机
        AIN8_4传感器6低报警停机
        AIN8_4传感器6开路报警停机
        AIN8_4传感器7高报警停机
        AIN8_4传感器7低报警停机
        AIN8_4传感器7开路报警停机
        AIN8_4传感器8高报警停机
        AIN8_4传感器8低报警停机
        AIN8_4传感器8开路报警停机
        总数
    End Enum

    ''' <summary>
    ''' Expansion 1 input n is position n - 1; the enum's number, 22, matches BitData 扩展1输入口停机.
    ''' </summary>
    Public Enum JianKong22
        扩展1输入口1停机
        扩展1输入口2停机
        扩展1输入口3停机
        扩展1输入口4停机
        扩展1输入口5停机
        扩展1输入口6停机
        扩展1输入口7停机
        扩展1输入口8停机
        扩展1输入口9停机
        扩展1输入口10停机
        扩展1输入口11停机
        扩展1输入口12停机
        扩展1输入口13停机
        扩展1输入口14停机
        扩展1输入口15停机
        扩展1输入口16停机
        总数
    End Enum

    ''' <summary>
    ''' Same layout as JianKong22 for expansion 2, matching BitData ordinal 23.
    ''' </summary>
    Public Enum JianKong23
        扩展2输入口1停机
        扩展2输入口2停机
        扩展2输入口3停机
        扩展2输入口4停机
        扩展2输入口5停机
        扩展2输入口6停机
        扩展2输入口7停机
        扩展2输入口8停机
        扩展2输入口9停机
        扩展2输入口10停机
        扩展2输入口11停机
        扩展2输入口12停机
        扩展2输入口13停机
        扩展2输入口14停机
        扩展2输入口15停机
        扩展2输入口16停机
        总数
    End Enum

    ''' <summary>
    ''' PLC shutdown n is position n - 1 for n up to 16; numbers 17 to 20 continue in JianKong25.
    ''' </summary>
    Public Enum JianKong24
        PLC停机1
        PLC停机2
        PLC停机3
        PLC停机4
        PLC停机5
        PLC停机6
        PLC停机7
        PLC停机8
        PLC停机9
        PLC停机10
        PLC停机11
        PLC停机12
        PLC停机13
        PLC停机14
        PLC停机15
        PLC停机16
        总数
    End Enum

    ''' <summary>
    ''' PLC停机17 to 20 occupy 0 to 3 and the rest is reserved.
    ''' </summary>
    Public Enum JianKong25
        PLC停机17
        PLC停机18
        PLC停机19
        PLC停机20
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        保留16
        总数
    End Enum

    ''' <summary>
    ''' ECU custom sensors use three positions each (高, 低, reserved), so sensor k starts at flat
    ''' 3*(k-1) across JianKong26 to JianKong29. Sensor 6 starts at 15 and splits across two enums;
    ''' sensor 17 starts at 48, position 0 of JianKong29.
    ''' </summary>
    Public Enum JianKong26
        ECU自定义传感器1高停机
        ECU自定义传感器1低停机
        保留3
        ECU自定义传感器2高停机
        ECU自定义传感器2低停机
        保留6
        ECU自定义传感器3高停机
        ECU自定义传感器3低停机
        保留9
        ECU自定义传感器4高停机
        ECU自定义传感器4低停机
        保留12
        ECU自定义传感器5高停机
        ECU自定义传感器5低停机
        保留15
        ECU自定义传感器6高停机
        总数
    End Enum

    ''' <summary>
    ''' Flat indices 16 to 31: position 0 completes sensor 6, and sensor 7 starts at 2.
    ''' </summary>
    Public Enum JianKong27
        ECU自定义传感器6低停机
        保留2
        ECU自定义传感器7高停机
        ECU自定义传感器7低停机
        保留5
        ECU自定义传感器8高停机
        ECU自定义传感器8低停机
        保留8
        ECU自定义传感器9高停机
        ECU自定义传感器9低停机
        保留11
        ECU自定义传感器10高停机
        ECU自定义传感器10低停机
        保留14
        ECU自定义传感器11高停机
        ECU自定义传感器11低停机
        总数
    End Enum

    ''' <summary>
    ''' Flat index 32 is sensor 11's reserved third slot, which is why this enum opens with a
    ''' reserved position.
    ''' </summary>
    Public Enum JianKong28
        保留1
        ECU自定义传感器12高停机
        ECU自定义传感器12低停机
        保留4
        ECU自定义传感器13高停机
        ECU自定义传感器13低停机
        保留7
        ECU自定义传感器14高停机
        ECU自定义传感器14低停机
        保留10
        ECU自定义传感器15高停机
        ECU自定义传感器15低停机
        保留13
        ECU自定义传感器16高停机
        ECU自定义传感器16低停机
        保留16
        总数
    End Enum

    ''' <summary>
    ''' Sensor 20's 低 flag is flat 58, position 10 here; positions 11 to 15 are reserved.
    ''' </summary>
    Public Enum JianKong29
        ECU自定义传感器17高停机
        ECU自定义传感器17低停机
        保留3
        ECU自定义传感器18高停机
        ECU自定义传感器18低停机
        保留6
        ECU自定义传感器19高停机
        ECU自定义传感器19低停机
        保留9
        ECU自定义传感器20高停机
        ECU自定义传感器20低停机
        保留12
        保留13
        保留14
        保留15
        保留16
        总数
    End Enum

    ''' <summary>
    ''' AIN23_1 uses the same 高/低/开路 triplets as AIN8, sensor s at flat 3*(s-1) across JianKong30 to
    ''' JianKong34. The 24 named sensors use 72 flags, so positions 8 to 15 of JianKong34 are
    ''' reserved. Sensor 17 starts at 48, position 0 of JianKong33.
    ''' </summary>
    Public Enum JianKong30
        AIN23_1传感器1高报警停机
        AIN23_1传感器1低报警停机
        AIN23_1传感器1开路报警停机
        AIN23_1传感器2高报警停机
        AIN23_1传感器2低报警停机
        AIN23_1传感器2开路报警停机
        AIN23_1传感器3高报警停机
        AIN23_1传感器3低报警停机
        AIN23_1传感器3开路报警停机
        AIN23_1传感器4高报警停机
        AIN23_1传感器4低报警停机
        AIN23_1传感器4开路报警停机
        AIN23_1传感器5高报警停机
        AIN23_1传感器5低报警停机
        AIN23_1传感器5开路报警停机
        AIN23_1传感器6高报警停机
        总数
    End Enum

    Public Enum JianKong31
        AIN23_1传感器6低报警停机
        AIN23_1传感器6开路报警停机
        AIN23_1传感器7高报警停机
        AIN23_1传感器7低报警停机
        AIN23_1传感器7开路报警停机
        AIN23_1传感器8高报警停机
        AIN23_1传感器8低报警停机
        AIN23_1传感器8开路报警停机
        AIN23_1传感器9高报警停机
        AIN23_1传感器9低报警停机
        AIN23_1传感器9开路报警停机
        AIN23_1传感器10高报警停机
        AIN23_1传感器10低报警停机
        AIN23_1传感器10开路报警停机
        AIN23_1传感器11高报警停机
        AIN23_1传感器11低报警停机
        总数
    End Enum

    Public Enum JianKong32
        AIN23_1传感器11开路报警停机
        AIN23_1传感器12高报警停机
        AIN23_1传感器12低报警停机
        AIN23_1传感器12开路报警停机
        AIN23_1传感器13高报警停机
        AIN23_1传感器13低报警停机
        AIN23_1传感器13开路报警停机
        AIN23_1传感器14高报警停机
        AIN23_1传感器14低报警停机
        AIN23_1传感器14开路报警停机
        AIN23_1传感器15高报警停机
        AIN23_1传感器15低报警停机
        AIN23_1传感器15开路报警停机
        AIN23_1传感器16高报警停机
        AIN23_1传感器16低报警停机
        AIN23_1传感器16开路报警停机
        总数
    End Enum

    Public Enum JianKong33
        AIN23_1传感器17高报警停机
        AIN23_1传感器17低报警停机
        AIN23_1传感器17开路报警停机
        AIN23_1传感器18高报警停机
        AIN23_1传感器18低报警停机
        AIN23_1传感器18开路报警停机
        AIN23_1传感器19高报警停机
        AIN23_1传感器19低报警停机
        AIN23_1传感器19开路报警停机
        AIN23_1传感器20高报警停机
        AIN23_1传感器20低报警停机
        AIN23_1传感器20开路报警停机
        AIN23_1传感器21高报警停机
        AIN23_1传感器21低报警停机
        AIN23_1传感器21开路报警停机
        AIN23_1传感器22高报警停机
        总数
    End Enum

    ''' <summary>
    ''' Flat 64 to 71: sensor 22's 高 flag closed JianKong33 at position 15, so its 低 and 开路 flags
    ''' open this enum.
    ''' </summary>
    Public Enum JianKong34
        AIN23_1传感器22低报警停机
        AIN23_1传感器22开路报警停机
        AIN23_1传感器23高报警停机
        AIN23_1传感器23低报警停机
        AIN23_1传感器23开路报警停机
        AIN23_1传感器24高报警停机
        AIN23_1传感器24低报警停机
        AIN23_1传感器24开路报警停机
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        保留16
        总数
    End Enum

    ''' <summary>
    ''' AIN23_2 repeats the JianKong30 to JianKong34 layout exactly, so a flag's position for module
    ''' 1 is the same position five enums later.
    ''' </summary>
    Public Enum JianKong35
        AIN23_2传感器1高报警停机
        AIN23_2传感器1低报警停机
        AIN23_2传感器1开路报警停机
        AIN23_2传感器2高报警停机
        AIN23_2传感器2低报警停机
        AIN23_2传感器2开路报警停机
        AIN23_2传感器3高报警停机
        AIN23_2传感器3低报警停机
        AIN23_2传感器3开路报警停机
        AIN23_2传感器4高报警停机
        AIN23_2传感器4低报警停机
        AIN23_2传感器4开路报警停机
        AIN23_2传感器5高报警停机
        AIN23_2传感器5低报警停机
        AIN23_2传感器5开路报警停机
        AIN23_2传感器6高报警停机
        总数
    End Enum

    Public Enum JianKong36
        AIN23_2传感器6低报警停机
        AIN23_2传感器6开路报警停机
        AIN23_2传感器7高报警停机
        AIN23_2传感器7低报警停机
        AIN23_2传感器7开路报警停机
        AIN23_2传感器8高报警停机
        AIN23_2传感器8低报警停机
        AIN23_2传感器8开路报警停机
        AIN23_2传感器9高报警停机
        AIN23_2传感器9低报警停机
        AIN23_2传感器9开路报警停机
        AIN23_2传感器10高报警停机
        AIN23_2传感器10低报警停机
        AIN23_2传感器10开路报警停机
        AIN23_2传感器11高报警停机
        AIN23_2传感器11低报警停机
        总数
    End Enum

    Public Enum JianKong37
        AIN23_2传感器11开路报警停机
        AIN23_2传感器12高报警停机
        AIN23_2传感器12低报警停机
        AIN23_2传感器12开路报警停机
        AIN23_2传感器13高报警停机
        AIN23_2传感器13低报警停机
        AIN23_2传感器13开路报警停机
        AIN23_2传感器14高报警停机
        AIN23_2传感器14低报警停机
        AIN23_2传感器14开路报警停机
        AIN23_2传感器15高报警停机
        AIN23_2传感器15低报警停机
        AIN23_2传感器15开路报警停机
        AIN23_2传感器16高报警停机
        AIN23_2传感器16低报警停机
        AIN23_2传感器16开路报警停机
        总数
    End Enum

    Public Enum JianKong38
        AIN23_2传感器17高报警停机
        AIN23_2传感器17低报警停机
        AIN23_2传感器17开路报警停机
        AIN23_2传感器18高报警停机
        AIN23_2传感器18低报警停机
        AIN23_2传感器18开路报警停机
        AIN23_2传感器19高报警停机
        AIN23_2传感器19低报警停机
        AIN23_2传感器19开路报警停机
        AIN23_2传感器20高报警停机
        AIN23_2传感器20低报警停机
        AIN23_2传感器20开路报警停机
        AIN23_2传感器21高报警停机
        AIN23_2传感器21低报警停机
        AIN23_2传感器21开路报警停机
        AIN23_2传感器22高报警停机
        总数
    End Enum

    Public Enum JianKong39
        AIN23_2传感器22低报警停机
        AIN23_2传感器22开路报警停机
        AIN23_2传感器23高报警停机
        AIN23_2传感器23低报警停机
        AIN23_2传感器23开路报警停机
        AIN23_2传感器24高报警停机
        AIN23_2传感器24低报警停机
        AIN23_2传感器24开路报警停机
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        保留16
        总数
    End Enum

    ''' <summary>
    ''' AIN16_M01's twelve sensors use 高/低/开路 triplets, 36 flags filling JianKong40, JianKong41 and
    ''' the first four positions of JianKong42.
    ''' </summary>
    Public Enum JianKong40
        AIN16_M01传感器1高停机
        AIN16_M01传感器1低停机
        AIN16_M01传感器1开路停机
        AIN16_M01传感器2高停机
        AIN16_M01传感器2低停机
        AIN16_M01传感器2开路停机
        AIN16_M01传感器3高停机
        AIN16_M01传感器3低停机
        AIN16_M01传感器3开路停机
        AIN16_M01传感器4高停机
        AIN16_M01传感器4低停机
        AIN16_M01传感器4开路停机
        AIN16_M01传感器5高停机
        AIN16_M01传感器5低停机
        AIN16_M01传感器5开路停机
        AIN16_M01传感器6高停机
        总数
    End Enum

    Public Enum JianKong41
        AIN16_M01传感器6低停机
        AIN16_M01传感器6开路停机
        AIN16_M01传感器7高停机
        AIN16_M01传感器7低停机
        AIN16_M01传感器7开路停机
        AIN16_M01传感器8高停机
        AIN16_M01传感器8低停机
        AIN16_M01传感器8开路停机
        AIN16_M01传感器9高停机
        AIN16_M01传感器9低停机
        AIN16_M01传感器9开路停机
        AIN16_M01传感器10高停机
        AIN16_M01传感器10低停机
        AIN16_M01传感器10开路停机
        AIN16_M01传感器11高停机
        AIN16_M01传感器11低停机
        总数
    End Enum

    ''' <summary>
    ''' Positions 0 to 3 finish AIN16_M01 (sensor 11 开路 and sensor 12's three flags). Difference
    ''' sensors then take three positions each from 4, so difference n's 高 flag is 4 + 3*(n-1);
    ''' difference 4 is at 13, and the unnumbered 保留 is 15.
    ''' </summary>
    Public Enum JianKong42
        AIN16_M01传感器11开路停机
        AIN16_M01传感器12高停机
        AIN16_M01传感器12低停机
        AIN16_M01传感器12开路停机
        传感器差值1高停机
        传感器差值1低停机
        保留2
        传感器差值2高停机
        传感器差值2低停机
        保留3
        传感器差值3高停机
        传感器差值3低停机
        保留4
        传感器差值4高停机
        传感器差值4低停机
        保留
        总数
    End Enum

    ''' <summary>
    ''' One position per SPN: SPN n sits in JianKong43 + (n-1)\16 at position (n-1) Mod 16, so SPN
    ''' 35 is position 2 of JianKong45.
    ''' </summary>
    Public Enum JianKong43
        ECUSPN1
        ECUSPN2
        ECUSPN3
        ECUSPN4
        ECUSPN5
        ECUSPN6
        ECUSPN7
        ECUSPN8
        ECUSPN9
        ECUSPN10
        ECUSPN11
        ECUSPN12
        ECUSPN13
        ECUSPN14
        ECUSPN15
        ECUSPN16
        总数
    End Enum


    Public Enum JianKong44
        ECUSPN17
        ECUSPN18
        ECUSPN19
        ECUSPN20
        ECUSPN21
        ECUSPN22
        ECUSPN23
        ECUSPN24
        ECUSPN25
        ECUSPN26
        ECUSPN27
        ECUSPN28
        ECUSPN29
        ECUSPN30
        ECUSPN31
        ECUSPN32
        总数
    End Enum

    ''' <summary>
    ''' SPN 33 to 40 fill 0 to 7 and 8 to 15 are reserved, 40 SPN positions in all.
    ''' </summary>
    Public Enum JianKong45
        ECUSPN33
        ECUSPN34
        ECUSPN35
        ECUSPN36
        ECUSPN37
        ECUSPN38
        ECUSPN39
        ECUSPN40
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        保留16
        总数
    End Enum

    ''' <summary>
    ''' MIO14 inputs take 0 to 5 and the two sensors take three warning flags each from 6. 超速报警1 is
    ''' 12, and 超速报警2 is 15, with two reserved positions between.
    ''' </summary>
    Public Enum JianKong46
        MIO14输入口1
        MIO14输入口2
        MIO14输入口3
        MIO14输入口4
        MIO14输入口5
        MIO14输入口6
        MIO14传感器1高警告
        MIO14传感器1低警告
        MIO14传感器1开路
        MIO14传感器2高警告
        MIO14传感器2低警告
        MIO14传感器2开路
        MIO14超速报警1
        保留14
        保留15
        MIO14超速报警2
        总数
    End Enum

    ''' <summary>
    ''' JianKong47 to JianKong51 are fully reserved, as are BitData ordinals 47 to 51.
    ''' </summary>
    Public Enum JianKong47
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        保留16
        总数
    End Enum

    Public Enum JianKong48
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        保留16
        总数
    End Enum

    Public Enum JianKong49
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        保留16
        总数
    End Enum

    Public Enum JianKong50
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        保留16
        总数
    End Enum

    Public Enum JianKong51
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        保留16
        总数
    End Enum

    ''' <summary>
    ''' Only positions 1 (超速减载) and 3 are named, matching BitData ordinal 52.
    ''' </summary>
    Public Enum JianKong52
        保留1
        超速减载
        保留3
        速度信号丢失减载报警
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        保留16
        总数
    End Enum

    ''' <summary>
    ''' JianKong53 to JianKong61 are fully reserved, as are BitData ordinals 53 to 61.
    ''' </summary>
    Public Enum JianKong53
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        保留16
        总数
    End Enum

    Public Enum JianKong54
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        保留16
        总数
    End Enum

    Public Enum JianKong55
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        保留16
        总数
    End Enum

    Public Enum JianKong56
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        保留16
        总数
    End Enum

    Public Enum JianKong57
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        保留16
        总数
    End Enum

    Public Enum JianKong58
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        保留16
        总数
    End Enum

    Public Enum JianKong59
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        保留16
        总数
    End Enum


    Public Enum JianKong60
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        保留16
        总数
    End Enum

    Public Enum JianKong61
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        保留16
        总数
    End Enum


    ''' <summary>
    ''' Its only member is 总数, which is therefore 0.
    ''' </summary>
    Public Enum JianKong411
        总数
    End Enum


    ''' <summary>
    ''' Reserved labels equal positions here. Speed-signal loss is 2, power-supply over- and
    ''' under-voltage is 6 to 9, ECU communication 12, ECU warning 13 and 机油压差大警告 15.
    ''' </summary>
    Public Enum JianKong152
        超速警告
        保留1
        速度信号丢失警告
        充电失败警告
        起动失败警告
        停机失败警告
        电源1过压警告
        电源2过压警告
        电源1欠压警告
        电源2欠压警告
        保留10
        保留11
        ECU通信失败警告
        ECU警告
        保留14
        机油压差大警告
        总数
    End Enum

    ''' <summary>
    ''' One communication flag per module instance, positions 0 to 11: RPU560, DIN16A 1 and 2,
    ''' DOUT16B 1 and 2, AIN8 1 to 4, HMP300, then AIN24 1 and 2.
    ''' </summary>
    Public Enum JianKong153
        RPU560通信失败警告
        DIN16A模块1通信失败
        DIN16A模块2通信失败
        DOUT16B模块1通信失败
        DOUT16B模块2通信失败
        AIN8模块1通信失败警告
        AIN8模块2通信失败警告
        AIN8模块3通信失败警告
        AIN8模块4通信失败警告
        HMP300通信失败
        AIN24模块1通信失败
        AIN24模块2通信失败
        保留12
        保留13
        保留14
        保留15
        总数
    End Enum

    ''' <summary>
    ''' Positions 0 to 6 are the main unit's wiring checks. Positions 7 to 15 repeat inputs 1 to 5
    ''' with the 安保 suffix and add the fuel, stop, speed and emergency-stop lines.
    ''' </summary>
    Public Enum JianKong154
        输入口1断线警告
        输入口2断线警告
        输入口3断线警告
        输入口4断线警告
        输入口5断线警告
        输入口6断线警告
        转速断线警告
        输入口1断线警告安保
        输入口2断线警告安保
        输入口3断线警告安保
        输入口4断线警告安保
        输入口5断线警告安保
        燃油输出断线警告安保
        停机输出断线警告安保
        转速断线警告安保
        急停断线警告安保
        总数
    End Enum


    ''' <summary>
    ''' Only positions 0 to 3 are named; the reserved labels equal their positions.
    ''' </summary>
    Public Enum JianKong155
        电源故障
        排气挡板未打开
        排气挡板故障
        百叶窗开启故障
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        总数
    End Enum

    Public Enum JianKong156
        发动机氨气压力低
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        总数
    End Enum

    ''' <summary>
    ''' Trip flags: over- and under-voltage 0 and 1, phase faults 2 and 3, frequency 4 and 5,
    ''' over-current 6, over-power 8 and reverse power 10.
    ''' </summary>
    Public Enum JianKong157
        过压跳闸报警
        欠压跳闸报警
        缺相跳闸报警
        逆相序跳闸报警
        过频跳闸报警
        欠频跳闸报警
        过流跳闸报警
        保留7
        过功率跳闸报警
        保留9
        逆功率跳闸报警
        保留11
        保留12
        保留13
        保留14
        保留15
        总数
    End Enum

    ''' <summary>
    ''' Voltage and frequency warnings share positions 0, 1, 4 and 5 with the trips in JianKong157.
    ''' Over-current, over-power and reverse power sit one position later here (7, 9, 11 against 6,
    ''' 8, 10).
    ''' </summary>
    Public Enum JianKong158
        过压警告
        欠压警告报警
        保留2
        保留3
        过频警告报警
        欠频警告报警
        保留6
        过流警告
        保留8
        过功率警告
        保留10
        逆功率警告
        发电过流预报警
        保留13
        保留14
        保留15
        总数
    End Enum

    ''' <summary>
    ''' Indicator for main input n is position n - 1; inputs 17 and 18 continue in JianKong203.
    ''' </summary>
    Public Enum JianKong202
        输入口1指示
        输入口2指示
        输入口3指示
        输入口4指示
        输入口5指示
        输入口6指示
        输入口7指示
        输入口8指示
        输入口9指示
        输入口10指示
        输入口11指示
        输入口12指示
        输入口13指示
        输入口14指示
        输入口15指示
        输入口16指示
        总数
    End Enum

    Public Enum JianKong203
        输入口17指示
        输入口18指示
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        总数
    End Enum

    ''' <summary>
    ''' Same layout for expansion module 1; JianKong205 repeats it for module 2.
    ''' </summary>
    Public Enum JianKong204
        输入口1指示扩展1
        输入口2指示扩展1
        输入口3指示扩展1
        输入口4指示扩展1
        输入口5指示扩展1
        输入口6指示扩展1
        输入口7指示扩展1
        输入口8指示扩展1
        输入口9指示扩展1
        输入口10指示扩展1
        输入口11指示扩展1
        输入口12指示扩展1
        输入口13指示扩展1
        输入口14指示扩展1
        输入口15指示扩展1
        输入口16指示扩展1
        总数
    End Enum


    Public Enum JianKong205
        输入口1指示扩展2
        输入口2指示扩展2
        输入口3指示扩展2
        输入口4指示扩展2
        输入口5指示扩展2
        输入口6指示扩展2
        输入口7指示扩展2
        输入口8指示扩展2
        输入口9指示扩展2
        输入口10指示扩展2
        输入口11指示扩展2
        输入口12指示扩展2
        输入口13指示扩展2
        输入口14指示扩展2
        输入口15指示扩展2
        输入口16指示扩展2
        总数
    End Enum
    ''' <summary>
    ''' PLC input n's indicator is position n - 1 for inputs 1 to 16.
    ''' </summary>
    Public Enum JianKong206
        PLC输入口1指示
        PLC输入口2指示
        PLC输入口3指示
        PLC输入口4指示
        PLC输入口5指示
        PLC输入口6指示
        PLC输入口7指示
        PLC输入口8指示
        PLC输入口9指示
        PLC输入口10指示
        PLC输入口11指示
        PLC输入口12指示
        PLC输入口13指示
        PLC输入口14指示
        PLC输入口15指示
        PLC输入口16指示
        总数
    End Enum

    ''' <summary>
    ''' PLC inputs 17 to 20 take positions 0 to 3.
    ''' </summary>
    Public Enum JianKong207
        PLC输入口17指示
        PLC输入口18指示
        PLC输入口19指示
        PLC输入口20指示
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        总数
    End Enum

#End Region

#Region "地址段"
    ''' <summary>
    ''' UShort, while most bases here are UInteger. VB widens UShort to UInteger in mixed
    ''' arithmetic. HMC9000_JianKong.总数 is 300, so a 300-word block here would end at 599, below
    ''' SPNAlarm_Addr.
    ''' </summary>
    Public Const JianKong_HMC9000Addr As UShort = 300
    Public Const SPNAlarm_Addr As UInteger = 1300
    ''' <summary>
    ''' CustomXY.总数 is 200, so a block here ends at 3999, below JianKong_HMP300_Addr at 4100.
    ''' </summary>
    Public Const Def_XY_Addr As UInteger = 3800UI
    ''' <summary>
    ''' HMC9000_Config_State.总数 is 12, well inside the 200 words before EngineAddr.
    ''' </summary>
    Public Const StateAddr As UInteger = 5000UI
    ''' <summary>
    ''' HMC9000_Config_Engine.总数 is 106, inside the 500 words before ModuleAddr.
    ''' </summary>
    Public Const EngineAddr As UInteger = 5200UI
    ''' <summary>
    ''' HMC9000_Config_Module.总数 is 91, inside the 300 words before PrelubricationAddr.
    ''' </summary>
    Public Const ModuleAddr As UInteger = 5700UI
    Public Const PrelubricationAddr As UInteger = 6000UI
    ''' <summary>
    ''' HMC9000_Config_Sensor.总数 is 450, inside the 800 words before InputAddr.
    ''' </summary>
    Public Const SensorAddr As UInteger = 6200UI
    ''' <summary>
    ''' HMC9000_Config_Input.总数 is 198 of the 500 words before OutputAddr; HMC9000_Config_Output.总数
    ''' 140 then fits below CompanyJZAddr at 7800.
    ''' </summary>
    Public Const InputAddr As UInteger = 7000UI
    Public Const OutputAddr As UInteger = 7500UI
    ''' <summary>
    ''' HMC9000_Config_ECUSensor.总数 900 fits in the 1100 words before ECUDisplay_Addr, and
    ''' HMC9000_Config_ECUDisplay.总数 240 fits in the 400 after it.
    ''' </summary>
    Public Const ECUSensor_Addr As UInteger = 8100UI
    Public Const ECUDisplay_Addr As UInteger = 9200UI
    ''' <summary>
    ''' HMC9000_Config_AIN23Sensor.总数 2070 ends at 11669, below MIO14Addr at 12288.
    ''' </summary>
    Public Const AIN23Sensor_Addr As UInteger = 9600UI
    ''' <summary>
    ''' HMC9000_Config_DIN16 (352) and HMC9000_Config_DOUT16 (320) each fit in 1000 words;
    ''' HMC9000_Config_AIN8Sensor (1440) fits in the 2500 before ECU_SPN_Addr.
    ''' </summary>
    Public Const DIN16_Addr As UInteger = 12500UI
    Public Const DOUT16_Addr As UInteger = 13500UI
    Public Const AIN8Sensor_Addr As UInteger = 14500UI
    Public Const ECU_SPN_Addr As UInteger = 17000UI
    Public Const Diff_Aver_Addr As UInteger = 17500UI
    ''' <summary>
    ''' HMC9000_Config_AIN16_M01.总数 552 ends at 19051, below MIO14_9100_Addr.
    ''' </summary>
    Public Const AIN16_M01_Addr As UInteger = 18500UI
    ''' <summary>
    ''' HMC9000_Config_CustomInterface.总数 205 fits in 250 words, and BCInterface's 65 fits in the
    ''' 100 before StateInterface_Addr.
    ''' </summary>
    Public Const CustomInterface_Addr As UInteger = 20250UI
    Public Const BCInterface_Addr As UInteger = 20500UI
    Public Const StateInterface_Addr As UInteger = 20600UI
    Public Const CompanyJZAddr As UShort = 7800
    Public Const Addr_Adjust_9100 As UShort = 8000
    Public Const JianKong_HMP300_Addr As UInteger = 4100UI
    Public Const StringAddr As UInteger = 32768UI
    Public Const StringAddr_US As UInteger = 40960UI
    ''' <summary>
    ''' MIO14_9100_Config.总数 220 ends at 20219, just below CustomInterface_Addr at 20250.
    ''' </summary>
    Public Const MIO14_9100_Addr As UInteger = 20000UI
    ''' <summary>
    ''' MIO14_Config.总数 134 ends at 12421, below DIN16_Addr. JianKong_MIO14Addr plus
    ''' MIO14_JianKong.总数 30 stays below SPNAlarm_Addr.
    ''' </summary>
    Public Const MIO14Addr As UInteger = 12288UI
    Public Const JianKong_MIO14Addr As UShort = 768

    ''' <summary>
    ''' Unlike the constants above, these four are Public fields rather than Const. Any code in the
    ''' program can reassign them at run time, and they cannot appear where VB needs a constant
    ''' expression.
    ''' </summary>
    Public Chinese_Addr As ULong = 134465536UL
    Public Other_Addr As ULong = 134473728UL
    Public mainotherString_Addr As ULong = 134447104UL
    Public ChineseUcode_Addr As ULong = 20000UL

#End Region

#Region "公司固有内容"
    ''' <summary>
    ''' Calibration and factory entries, 30 in all. The run-time counter is stored high word first
    ''' (时高 21, 时低 22), and the clock fields run 23 to 29 from year to second.
    ''' </summary>
    Public Enum CompanyJZ
        传感器1电阻系数
        传感器2电阻系数
        传感器3电阻系数
        传感器4电阻系数
        传感器5电阻系数
        传感器5电压系数
        传感器5电流系数
        传感器6电流系数
        传感器7电流系数
        传感器8电流系数
        传感器9电压校准_100度
        传感器9电压校准_300度
        传感器9电压校准_800度
        传感器10电压校准_100度
        传感器10电压校准_300度
        传感器10电压校准_800度
        环境温度设置
        电源电压1系数
        电源电压2系数
        充电机电压系数
        开机次数
        累计运行时间时高
        累计运行时间时低
        时钟年
        时钟月
        时钟日
        时钟星期
        时钟时
        时钟分
        时钟秒
        总数
    End Enum

#End Region

#Region "状态界面"

    ''' <summary>
    ''' Twelve delay settings at 0 to 11, so 总数 is 12.
    ''' </summary>
    Public Enum HMC9000_Config_State
        开机延时
        停机延时
        预热时间
        起动时间
        起动间隔时间
        安全运行时间
        开机怠速时间
        高速暖机时间
        高速散热时间
        停机怠速时间
        得电停机时间
        机组停稳时间
        总数
    End Enum

    ''' <summary>
    ''' Sixteen values 0 to 15 with no 总数 member; 不使用 is 0 and 停机失败 is the largest at 15.
    ''' </summary>
    Public Enum AvTime
        不使用
        待机
        预热
        燃油输出
        起动
        起动间隔
        安全延时
        开机怠速
        高速暖机
        等待带载
        正常运行
        高速散热
        停机怠速
        得电停机
        等待停稳
        停机失败
    End Enum

#End Region

#Region "发动机"

    ''' <summary>
    ''' Each configurable alarm is a six-word group (使能, 阈值, 返回值, 延时, 类型, 动作): 电源1报警1 starts at 40,
    ''' 电源2报警1 at 52 and 超速报警2 at 70. Reserved labels drift: 保留73 is ordinal 86, while 保留103 to
    ''' 保留105 equal their ordinals, so 总数 is 106.
    ''' </summary>
    Public Enum HMC9000_Config_Engine
        发动机类型
        发动机额定转速
        转速来源1
        转速来源2
        发动机齿数
        起动次数
        起动成功条件
        起动成功转速
        起动成功油压
        油压关联传感器
        温度关联传感器
        水加热温度上限
        水加热温度下限
        运行输出S转速值
        运行输出S断开值
        运行输出S延时
        运行输出A转速值
        运行输出A断开值
        运行输出A延时
        卸载输出转速值
        卸载断开转速值
        卸载延时
        带载转速值
        调速速率
        调速上限值
        调速下限值
        保留
        模拟量调速电阻最小值
        模拟量调速电阻最大值
        模拟量调速通道选择_电流
        模拟量调速电流最小值
        模拟量调速电流最大值
        下垂使能
        下垂转速
        ''' <summary>
        ''' SPN报警版本 is ordinal 34; the three ECU settings run 34 to 36.
        ''' </summary>
        SPN报警版本
        ECU停机使能
        TSC1源地址替代
        转速断线设置
        充电失败警告阈值
        电源额定电压
        电源1报警1使能
        电源1报警1阈值
        电源1报警1返回值
        电源1报警1延时
        电源1报警1类型
        电源1报警1动作
        电源1报警2使能
        电源1报警2阈值
        电源1报警2返回值
        电源1报警2延时
        电源1报警2类型
        电源1报警2动作
        电源2报警1使能
        电源2报警1阈值
        电源2报警1返回值
        电源2报警1延时
        电源2报警1类型
        电源2报警1动作
        电源2报警2使能
        电源2报警2阈值
        电源2报警2返回值
        电源2报警2延时
        电源2报警2类型
        电源2报警2动作
        超速报警1使能
        超速报警1阈值
        超速报警1返回值
        超速报警1延时
        超速报警1类型
        超速报警1动作
        超速报警2使能
        超速报警2阈值
        超速报警2返回值
        超速报警2延时
        超速报警2类型
        超速报警2动作
        速度信号丢失停机延时
        速度信号丢失动作
        安保超速停机使能
        安保超速停机值
        安保超速停机延时
        安保油压停机使能
        安保停机油压阈值
        安保油压停机延时
        卸载降速使能
        卸载降速值
        保留73
        百叶窗打开控制使能
        百叶窗打开输出时间
        百叶窗打开故障动作
        百叶窗关闭控制使能
        百叶窗关闭输出时间
        百叶窗关闭故障动作
        排气挡板打开控制使能
        排气挡板打开输出时间
        排气挡板打开故障动作
        排气挡板关闭控制使能
        排气挡板关闭输出时间
        排气挡板关闭故障动作
        变速箱控制使能
        齿轮箱回空挡转速值
        尾轴转速
        尾轴转向
        保留103
        保留104
        保留105
        总数
    End Enum


#End Region

#Region "模块"

    ''' <summary>
    ''' Module enable flags run 7 to 21, and the matching display flags run 71 to 84 in the same
    ''' order. From RPU560 onward a display flag is its enable flag + 63, e.g. AIN8模块3使能 15 and
    ''' AIN8模块3显示使能 78. Each network port uses 22 words (IP 4, mask 4, gateway 4, DNS 4, MAC 6),
    ''' port 1 from 22 and port 2 from 44.
    ''' </summary>
    Public Enum HMC9000_Config_Module
        设备地址
        语言选择
        口令设置
        自检模式
        远程CAN波特率
        RS485波特率设置
        RS485停止位设置
        SYDETIXRM模块使能
        RPU560模块使能
        DOUT16B模块1使能
        DOUT16B模块2使能
        DIN16A模块1使能
        DIN16A模块2使能
        AIN8模块1使能
        AIN8模块2使能
        AIN8模块3使能
        AIN8模块4使能
        AIN23模块1使能
        AIN23模块2使能
        HMP300模块使能
        AIN16_M01模块使能
        MIO14模块使能
        网口1IP地址1
        网口1IP地址2
        网口1IP地址3
        网口1IP地址4
        网口1子网掩码1
        网口1子网掩码2
        网口1子网掩码3
        网口1子网掩码4
        网口1默认网关1
        网口1默认网关2
        网口1默认网关3
        网口1默认网关4
        网口1DNS地址1
        网口1DNS地址2
        网口1DNS地址3
        网口1DNS地址4
        网口1MAC地址1
        网口1MAC地址2
        网口1MAC地址3
        网口1MAC地址4
        网口1MAC地址5
        网口1MAC地址6
        网口2IP地址1
        网口2IP地址2
        网口2IP地址3
        网口2IP地址4
        网口2子网掩码1
        网口2子网掩码2
        网口2子网掩码3
        网口2子网掩码4
        网口2默认网关1
        网口2默认网关2
        网口2默认网关3
        网口2默认网关4
        网口2DNS地址1
        网口2DNS地址2
        网口2DNS地址3
        网口2DNS地址4
        网口2MAC地址1
        网口2MAC地址2
        网口2MAC地址3
        网口2MAC地址4
        网口2MAC地址5
        网口2MAC地址6
        温度单位
        ''' <summary>
        ''' Ordinal 67; 保留69 below really is 69, and the display block begins at 70.
        ''' </summary>
        U盘存储日志时间间隔
        主题选择
        保留69
        发动机显示使能
        RPU560B模块显示使能
        DOUT16B模块1显示使能
        DOUT16B模块2显示使能
        DIN16A模块1显示使能
        DIN16A模块2显示使能
        AIN8模块1显示使能
        AIN8模块2显示使能
        AIN8模块3显示使能
        AIN8模块4显示使能
        AIN23模块1显示使能
        AIN23模块2显示使能
        HMP300模块显示使能
        AIN16M01显示模块使能
        MIO14模块显示使能
        保留85
        保留86
        保留87
        保留88
        保留89
        保留90
        总数
    End Enum
#End Region

#Region "预润滑"
    ''' <summary>
    ''' Twelve settings at 0 to 11. The reserved labels run one ahead (保留13 is 12, 保留15 is 14), so
    ''' 总数 is 15.
    ''' </summary>
    Public Enum HMC9000_Config_Prelubrication
        启动前预润滑使能
        前预润滑时间
        前预润滑压力反馈类型
        前预润滑反馈压力值
        循环预润滑使能
        循环预润滑时间
        循环间歇时间
        预润滑反馈使能
        反馈确认时间
        后预润滑使能
        后预润滑输出时间
        后预润滑输出转速
        保留13
        保留14
        保留15
        总数
    End Enum
#End Region

#Region "传感器设置"
    ''' <summary>
    ''' Only the first three fields of each sensor are named. Sensor n's block starts at 45*(n-1),
    ''' the stride equal to Sensor_Config.总数, and any other field is that base plus its
    ''' Sensor_Config ordinal. Sensor 3's alarm-2 threshold is 90 + 18 = 108.
    ''' </summary>
    Public Enum HMC9000_Config_Sensor
        传感器1类型
        传感器1通道类型
        传感器1曲线类型

        传感器2类型 = 45
        传感器2通道类型
        传感器2曲线类型

        传感器3类型 = 90
        传感器3通道类型
        传感器3曲线类型

        传感器4类型 = 135
        传感器4通道类型
        传感器4曲线类型

        传感器5类型 = 180
        传感器5通道类型
        传感器5曲线类型

        传感器6类型 = 225
        传感器6通道类型
        传感器6曲线类型

        传感器7类型 = 270
        传感器7通道类型
        传感器7曲线类型

        传感器8类型 = 315
        传感器8通道类型
        传感器8曲线类型

        传感器9类型 = 360
        传感器9通道类型
        传感器9曲线类型

        传感器10类型 = 405
        传感器10通道类型
        传感器10曲线类型

        总数 = 450
    End Enum

    ''' <summary>
    ''' The three alarm groups start at 11, 17 and 23, six fields each. The curve uses 8 points, X
    ''' values at 29 to 36 and Y values at 37 to 44, so point k has X at 28 + k and Y at 36 + k; 总数
    ''' is 45.
    ''' </summary>
    Public Enum Sensor_Config
        传感器类型
        通道类型
        传感器曲线类型
        单位选择
        传感器报警转速
        机组运行状态
        齿轮箱状态
        发动机带载
        拖网
        传感器量程
        传感器开路动作
        传感器报警1使能
        传感器报警1报警值
        传感器报警1返回值
        传感器报警1延时时间
        传感器报警1报警类型
        传感器报警1报警动作方式
        传感器报警2使能
        传感器报警2报警值
        传感器报警2返回值
        传感器报警2延时时间
        传感器报警2报警类型
        传感器报警2报警动作方式
        传感器报警3使能
        传感器报警3报警值
        传感器报警3返回值
        传感器报警3延时时间
        传感器报警3报警类型
        传感器报警3报警动作方式
        传感器第1个点X电阻
        传感器第2个点X电阻
        传感器第3个点X电阻
        传感器第4个点X电阻
        传感器第5个点X电阻
        传感器第6个点X电阻
        传感器第7个点X电阻
        传感器第8个点X电阻
        传感器第1个点Y值
        传感器第2个点Y值
        传感器第3个点Y值
        传感器第4个点Y值
        传感器第5个点Y值
        传感器第6个点Y值
        传感器第7个点Y值
        传感器第8个点Y值
        总数
    End Enum
#End Region

#Region "输入口设置"
    ''' <summary>
    ''' Each input block is Input_Config.总数 = 11 words, so input n starts at 11*(n-1) and 18 inputs
    ''' give 198.
    ''' </summary>
    Public Enum HMC9000_Config_Input
        开关量输入口1设置
        开关量输入口2设置 = 11
        开关量输入口3设置 = 22
        开关量输入口4设置 = 33
        开关量输入口5设置 = 44
        开关量输入口6设置 = 55
        开关量输入口7设置 = 66
        开关量输入口8设置 = 77
        开关量输入口9设置 = 88
        开关量输入口10设置 = 99
        开关量输入口11设置 = 110
        开关量输入口12设置 = 121
        开关量输入口13设置 = 132
        开关量输入口14设置 = 143
        开关量输入口15设置 = 154
        开关量输入口16设置 = 165
        开关量输入口17设置 = 176
        开关量输入口18设置 = 187
        总数 = 198
    End Enum

    ''' <summary>
    ''' Eleven fields per input at 0 to 10; this count is the stride used by HMC9000_Config_Input,
    ''' HMC9000_Config_DIN16 and the MIO14_9100_Config inputs.
    ''' </summary>
    Public Enum Input_Config
        开关量输入口设置
        开关量输入口有效类型
        开关量输入口有效范围
        开关量转速范围上限
        开关量转速范围下限
        开关量齿轮箱状态
        开关量发动机带载
        开关量拖网
        开关量输入口有效动作
        开关量输入口输入延时
        开关量输入口断线检测
        总数
    End Enum
#End Region

#Region "输出口设置"
    ''' <summary>
    ''' Each output block is Output_Config.总数 = 10 words, so output n starts at 10*(n-1) and 14
    ''' outputs give 140.
    ''' </summary>
    Public Enum HMC9000_Config_Output
        开关量输出口1设置
        开关量输出口2设置 = 10
        开关量输出口3设置 = 20
        开关量输出口4设置 = 30
        开关量输出口5设置 = 40
        开关量输出口6设置 = 50
        开关量输出口7设置 = 60
        开关量输出口8设置 = 70
        开关量输出口9设置 = 80
        开关量输出口10设置 = 90
        开关量输出口11设置 = 100
        开关量输出口12设置 = 110
        开关量输出口13设置 = 120
        开关量输出口14设置 = 130
        总数 = 140
    End Enum

    ''' <summary>
    ''' Ten fields per output at 0 to 9; this count is the stride for HMC9000_Config_Output,
    ''' HMC9000_Config_DOUT16 and the MIO14_9100_Config outputs.
    ''' </summary>
    Public Enum Output_Config
        开关量输出口设置
        开关量输出口有效方式
        开关量输出口报警类型
        开关量输出口输出按键
        开关量输出口有效时间段
        开关量输出口转速范围上限
        开关量输出口转速范围下限
        开关量输出口齿轮箱状态
        开关量输出口延时输出时间
        开关量输出口输出时间
        总数
    End Enum
#End Region

#Region "DIN16设置"
    ''' <summary>
    ''' Two modules of 16 inputs at 11 words each: module 2 starts at 176 = 16 × 11, and input i of
    ''' module m is at 176*(m-1) + 11*(i-1), e.g. input 5 of module 2 is 220.
    ''' </summary>
    Public Enum HMC9000_Config_DIN16
        开关量输入口1设置_1
        开关量输入口2设置_1 = 11
        开关量输入口3设置_1 = 22
        开关量输入口4设置_1 = 33
        开关量输入口5设置_1 = 44
        开关量输入口6设置_1 = 55
        开关量输入口7设置_1 = 66
        开关量输入口8设置_1 = 77
        开关量输入口9设置_1 = 88
        开关量输入口10设置_1 = 99
        开关量输入口11设置_1 = 110
        开关量输入口12设置_1 = 121
        开关量输入口13设置_1 = 132
        开关量输入口14设置_1 = 143
        开关量输入口15设置_1 = 154
        开关量输入口16设置_1 = 165


        开关量输入口1设置_2 = 176
        开关量输入口2设置_2 = 187
        开关量输入口3设置_2 = 198
        开关量输入口4设置_2 = 209
        开关量输入口5设置_2 = 220
        开关量输入口6设置_2 = 231
        开关量输入口7设置_2 = 242
        开关量输入口8设置_2 = 253
        开关量输入口9设置_2 = 264
        开关量输入口10设置_2 = 275
        开关量输入口11设置_2 = 286
        开关量输入口12设置_2 = 297
        开关量输入口13设置_2 = 308
        开关量输入口14设置_2 = 319
        开关量输入口15设置_2 = 330
        开关量输入口16设置_2 = 341
        总数 = 352
    End Enum
#End Region

#Region "DOUT16设置"
    ''' <summary>
    ''' Same scheme with 10-word blocks: module 2 starts at 160, and 32 outputs give 320.
    ''' </summary>
    Public Enum HMC9000_Config_DOUT16
        输出口1设置_1
        输出口2设置_1 = 10
        输出口3设置_1 = 20
        输出口4设置_1 = 30
        输出口5设置_1 = 40
        输出口6设置_1 = 50
        输出口7设置_1 = 60
        输出口8设置_1 = 70
        输出口9设置_1 = 80
        输出口10设置_1 = 90
        输出口11设置_1 = 100
        输出口12设置_1 = 110
        输出口13设置_1 = 120
        输出口14设置_1 = 130
        输出口15设置_1 = 140
        输出口16设置_1 = 150
        输出口1设置_2 = 160
        输出口2设置_2 = 170
        输出口3设置_2 = 180
        输出口4设置_2 = 190
        输出口5设置_2 = 200
        输出口6设置_2 = 210
        输出口7设置_2 = 220
        输出口8设置_2 = 230
        输出口9设置_2 = 240
        输出口10设置_2 = 250
        输出口11设置_2 = 260
        输出口12设置_2 = 270
        输出口13设置_2 = 280
        输出口14设置_2 = 290
        输出口15设置_2 = 300
        输出口16设置_2 = 310
        总数 = 320
    End Enum
#End Region

#Region "AIN8设置"
    ''' <summary>
    ''' Four modules of 8 sensors at 45 words each, 360 per module, so 传感器5设置_3 is 720 + 180 = 900.
    ''' </summary>
    Public Enum HMC9000_Config_AIN8Sensor
        传感器1设置_1

        传感器2设置_1 = 45
        传感器3设置_1 = 90
        传感器4设置_1 = 135
        传感器5设置_1 = 180
        传感器6设置_1 = 225
        传感器7设置_1 = 270
        传感器8设置_1 = 315

        传感器1设置_2 = 360
        传感器2设置_2 = 405
        传感器3设置_2 = 450
        传感器4设置_2 = 495
        传感器5设置_2 = 540
        传感器6设置_2 = 585
        传感器7设置_2 = 630
        传感器8设置_2 = 675

        传感器1设置_3 = 720
        传感器2设置_3 = 765
        传感器3设置_3 = 810
        传感器4设置_3 = 855
        传感器5设置_3 = 900
        传感器6设置_3 = 945
        传感器7设置_3 = 990
        传感器8设置_3 = 1035

        传感器1设置_4 = 1080
        传感器2设置_4 = 1125
        传感器3设置_4 = 1170
        传感器4设置_4 = 1215
        传感器5设置_4 = 1260
        传感器6设置_4 = 1305
        传感器7设置_4 = 1350
        传感器8设置_4 = 1395

        总数 = 1440
    End Enum
#End Region

#Region "AIN23设置"
    ''' <summary>
    ''' 23 sensors per module at 45 words: module 2 starts at 1035 = 23 × 45, so its sensor 10 is
    ''' 1035 + 405 = 1440.
    ''' </summary>
    Public Enum HMC9000_Config_AIN23Sensor
        传感器1设置_1

        传感器2设置_1 = 45
        传感器3设置_1 = 90
        传感器4设置_1 = 135
        传感器5设置_1 = 180
        传感器6设置_1 = 225
        传感器7设置_1 = 270
        传感器8设置_1 = 315
        传感器9设置_1 = 360
        传感器10设置_1 = 405
        传感器11设置_1 = 450
        传感器12设置_1 = 495
        传感器13设置_1 = 540
        传感器14设置_1 = 585
        传感器15设置_1 = 630
        传感器16设置_1 = 675
        传感器17设置_1 = 720
        传感器18设置_1 = 765
        传感器19设置_1 = 810
        传感器20设置_1 = 855
        传感器21设置_1 = 900
        传感器22设置_1 = 945
        传感器23设置_1 = 990

        传感器1设置_2 = 1035
        传感器2设置_2 = 1080
        传感器3设置_2 = 1125
        传感器4设置_2 = 1170
        传感器5设置_2 = 1215
        传感器6设置_2 = 1260
        传感器7设置_2 = 1305
        传感器8设置_2 = 1350
        传感器9设置_2 = 1395
        传感器10设置_2 = 1440
        传感器11设置_2 = 1485
        传感器12设置_2 = 1530
        传感器13设置_2 = 1575
        传感器14设置_2 = 1620
        传感器15设置_2 = 1665
        传感器16设置_2 = 1710
        传感器17设置_2 = 1755
        传感器18设置_2 = 1800
        传感器19设置_2 = 1845
        传感器20设置_2 = 1890
        传感器21设置_2 = 1935
        传感器22设置_2 = 1980
        传感器23设置_2 = 2025
        总数 = 2070
    End Enum
#End Region

#Region "AIN16_M01设置"
    ''' <summary>
    ''' Twelve 45-word sensor blocks end at 539. The three current outputs then take four words each
    ''' (sensor choice, range, two reserved) at 540, 544 and 548, ending with 总数 552.
    ''' </summary>
    Public Enum HMC9000_Config_AIN16_M01
        传感器1设置
        传感器2设置 = 45
        传感器3设置 = 90
        传感器4设置 = 135
        传感器5设置 = 180
        传感器6设置 = 225
        传感器7设置 = 270
        传感器8设置 = 315
        传感器9设置 = 360
        传感器10设置 = 405
        传感器11设置 = 450
        传感器12设置 = 495

        电流输出1传感器选择 = 540
        量程设置1 = 541
        保留14
        保留15

        电流输出2传感器选择 = 544
        量程设置2 = 545
        保留18
        保留19

        电流输出3传感器选择 = 548
        量程设置3 = 549
        保留22
        保留23
        总数 = 552
    End Enum
#End Region

#Region "ECU传感器设置"
    ''' <summary>
    ''' Twenty ECU sensors at 45 words each, 20 × 45 = 900.
    ''' </summary>
    Public Enum HMC9000_Config_ECUSensor
        传感器1设置
        传感器2设置 = 45
        传感器3设置 = 90
        传感器4设置 = 135
        传感器5设置 = 180
        传感器6设置 = 225
        传感器7设置 = 270
        传感器8设置 = 315
        传感器9设置 = 360
        传感器10设置 = 405
        传感器11设置 = 450
        传感器12设置 = 495
        传感器13设置 = 540
        传感器14设置 = 585
        传感器15设置 = 630
        传感器16设置 = 675
        传感器17设置 = 720
        传感器18设置 = 765
        传感器19设置 = 810
        传感器20设置 = 855
        总数 = 900
    End Enum

    ''' <summary>
    ''' Only two members are named, 4 apart; with a 4-word stride the 240 words of 总数 would hold 60
    ''' entries.
    ''' </summary>
    Public Enum HMC9000_Config_ECUDisplay
        ECU传感器1显示选择
        ECU传感器2显示选择 = 4
        总数 = 240
    End Enum
#End Region

#Region "差值和平均值设置"
    ''' <summary>
    ''' Seven 45-word blocks, 7 × 45 = 315.
    ''' </summary>
    Public Enum HMC9000_Config_Diff_Aver
        传感器1设置
        传感器2设置 = 45
        传感器3设置 = 90
        传感器4设置 = 135
        传感器5设置 = 180
        传感器6设置 = 225
        传感器7设置 = 270

        总数 = 315
    End Enum
#End Region

#Region "字符串"

    ''' <summary>
    ''' Members count on from 0 without gaps, blank lines included, up to MIO转速 at 182. Main-unit
    ''' strings take 0 to 41, DIN16 42 to 73, AIN8 74 to 105, AIN23 106 to 153 (24 per module) and
    ''' AIN16_M01 154 to 168. PLC_函数20显示字符串 is pinned to 202, so 总数 is 203.
    ''' </summary>
    Public Enum String_Config
        HMC9000_Input1
        HMC9000_Input2
        HMC9000_Input3
        HMC9000_Input4
        HMC9000_Input5
        HMC9000_Input6
        HMC9000_Input7
        HMC9000_Input8
        HMC9000_Input9
        HMC9000_Input10
        HMC9000_Input11
        HMC9000_Input12
        HMC9000_Input13
        HMC9000_Input14
        HMC9000_Input15
        HMC9000_Input16
        HMC9000_Input17
        HMC9000_Input18
        HMC9000_Output1
        HMC9000_Output2
        HMC9000_Output3
        HMC9000_Output4
        HMC9000_Output5
        HMC9000_Output6
        HMC9000_Output7
        HMC9000_Output8
        HMC9000_Output9
        HMC9000_Output10
        HMC9000_Output11
        HMC9000_Output12
        HMC9000_Output13
        HMC9000_Output14
        HMC9000_Sensor1
        HMC9000_Sensor2
        HMC9000_Sensor3
        HMC9000_Sensor4
        HMC9000_Sensor5
        HMC9000_Sensor6
        HMC9000_Sensor7
        HMC9000_Sensor8
        HMC9000_Sensor9
        HMC9000_Sensor10

        ''' <summary>
        ''' Blank lines do not affect numbering: this is 42, right after HMC9000_Sensor10 at 41.
        ''' </summary>
        DIN16_1_Input1
        DIN16_1_Input2
        DIN16_1_Input3
        DIN16_1_Input4
        DIN16_1_Input5
        DIN16_1_Input6
        DIN16_1_Input7
        DIN16_1_Input8
        DIN16_1_Input9
        DIN16_1_Input10
        DIN16_1_Input11
        DIN16_1_Input12
        DIN16_1_Input13
        DIN16_1_Input14
        DIN16_1_Input15
        DIN16_1_Input16

        DIN16_2_Input1
        DIN16_2_Input2
        DIN16_2_Input3
        DIN16_2_Input4
        DIN16_2_Input5
        DIN16_2_Input6
        DIN16_2_Input7
        DIN16_2_Input8
        DIN16_2_Input9
        DIN16_2_Input10
        DIN16_2_Input11
        DIN16_2_Input12
        DIN16_2_Input13
        DIN16_2_Input14
        DIN16_2_Input15
        DIN16_2_Input16

        AIN8_1_Sensor1
        AIN8_1_Sensor2
        AIN8_1_Sensor3
        AIN8_1_Sensor4
        AIN8_1_Sensor5
        AIN8_1_Sensor6
        AIN8_1_Sensor7
        AIN8_1_Sensor8

        AIN8_2_Sensor1
        AIN8_2_Sensor2
        AIN8_2_Sensor3
        AIN8_2_Sensor4
        AIN8_2_Sensor5
        AIN8_2_Sensor6
        AIN8_2_Sensor7
        AIN8_2_Sensor8

        AIN8_3_Sensor1
        AIN8_3_Sensor2
        AIN8_3_Sensor3
        AIN8_3_Sensor4
        AIN8_3_Sensor5
        AIN8_3_Sensor6
        AIN8_3_Sensor7
        AIN8_3_Sensor8

        AIN8_4_Sensor1
        AIN8_4_Sensor2
        AIN8_4_Sensor3
        AIN8_4_Sensor4
        AIN8_4_Sensor5
        AIN8_4_Sensor6
        AIN8_4_Sensor7
        AIN8_4_Sensor8

        ''' <summary>
        ''' Module 1 takes 106 to 129 and module 2 takes 130 to 153, 24 strings each.
        ''' </summary>
        AIN23_1_Sensor1
        AIN23_1_Sensor2
        AIN23_1_Sensor3
        AIN23_1_Sensor4
        AIN23_1_Sensor5
        AIN23_1_Sensor6
        AIN23_1_Sensor7
        AIN23_1_Sensor8
        AIN23_1_Sensor9
        AIN23_1_Sensor10
        AIN23_1_Sensor11
        AIN23_1_Sensor12
        AIN23_1_Sensor13
        AIN23_1_Sensor14
        AIN23_1_Sensor15
        AIN23_1_Sensor16
        AIN23_1_Sensor17
        AIN23_1_Sensor18
        AIN23_1_Sensor19
        AIN23_1_Sensor20
        AIN23_1_Sensor21
        AIN23_1_Sensor22
        AIN23_1_Sensor23
        AIN23_1_Sensor24

        AIN23_2_Sensor1
        AIN23_2_Sensor2
        AIN23_2_Sensor3
        AIN23_2_Sensor4
        AIN23_2_Sensor5
        AIN23_2_Sensor6
        AIN23_2_Sensor7
        AIN23_2_Sensor8
        AIN23_2_Sensor9
        AIN23_2_Sensor10
        AIN23_2_Sensor11
        AIN23_2_Sensor12
        AIN23_2_Sensor13
        AIN23_2_Sensor14
        AIN23_2_Sensor15
        AIN23_2_Sensor16
        AIN23_2_Sensor17
        AIN23_2_Sensor18
        AIN23_2_Sensor19
        AIN23_2_Sensor20
        AIN23_2_Sensor21
        AIN23_2_Sensor22
        AIN23_2_Sensor23
        AIN23_2_Sensor24
        ''' <summary>
        ''' Fifteen AIN16_M01 strings at 154 to 168.
        ''' </summary>
        AIN16_M01_Sensor1
        AIN16_M01_Sensor2
        AIN16_M01_Sensor3
        AIN16_M01_Sensor4
        AIN16_M01_Sensor5
        AIN16_M01_Sensor6
        AIN16_M01_Sensor7
        AIN16_M01_Sensor8
        AIN16_M01_Sensor9
        AIN16_M01_Sensor10
        AIN16_M01_Sensor11
        AIN16_M01_Sensor12
        AIN16_M01_Sensor13
        AIN16_M01_Sensor14
        AIN16_M01_Sensor15

        ''' <summary>
        ''' MIO14 strings take 169 to 182: six inputs, two sensors, five outputs and speed.
        ''' </summary>
        MIO输入口1
        MIO输入口2
        MIO输入口3
        MIO输入口4
        MIO输入口5
        MIO输入口6
        MIO传感器1
        MIO传感器2
        MIO输出口1
        MIO输出口2
        MIO输出口3
        MIO输出口4
        MIO输出口5
        MIO转速

        ''' <summary>
        ''' This is 183, the same value as String_Config2.函数1显示字符串, so both enums name the slots 183
        ''' to 202. Ordinals 184 to 201 have no name in this enum.
        ''' </summary>
        PLC_函数1显示字符串
        PLC_函数20显示字符串 = 202

        总数 = PLC_函数20显示字符串 + 1

    End Enum

    ''' <summary>
    ''' Starts at 203, equal to String_Config.总数, so it continues the same numbering: SPN n is 202 +
    ''' n, up to SPN40 at 242.
    ''' </summary>
    Public Enum String_Config1
        SPN1 = 203
        SPN2
        SPN3
        SPN4
        SPN5
        SPN6
        SPN7
        SPN8
        SPN9
        SPN10
        SPN11
        SPN12
        SPN13
        SPN14
        SPN15
        SPN16
        SPN17
        SPN18
        SPN19
        SPN20
        SPN21
        SPN22
        SPN23
        SPN24
        SPN25
        SPN26
        SPN27
        SPN28
        SPN29
        SPN30
        SPN31
        SPN32
        SPN33
        SPN34
        SPN35
        SPN36
        SPN37
        SPN38
        SPN39
        SPN40
        差值传感器1
        差值传感器2
        差值传感器3
        差值传感器4
        平均值传感器1
        平均值传感器2
        平均值传感器3
        ''' <summary>
        ''' The differences and averages took 243 to 249, so the eight RPU strings are 250 to 257.
        ''' </summary>
        RPU字符串1
        RPU字符串2
        RPU字符串3
        RPU字符串4
        RPU字符串5
        RPU字符串6
        RPU字符串7
        RPU字符串8
        ''' <summary>
        ''' ECU显示字符串1 is 258; 电源字符串1 is pinned at 318, leaving 259 to 317 unnamed, and 总数 comes out
        ''' at 325.
        ''' </summary>
        ECU显示字符串1
        电源字符串1 = 318
        电源字符串2
        界面主题名称1
        界面主题名称2
        界面主题名称3
        界面主题名称4
        界面主题名称5
        总数
    End Enum

    ''' <summary>
    ''' Function strings n = 1 to 20 are 182 + n, overlapping String_Config's PLC slots; 总数 is 203,
    ''' the same as String_Config.总数 and String_Config1.SPN1.
    ''' </summary>
    Public Enum String_Config2
        函数1显示字符串 = 183
        函数2显示字符串
        函数3显示字符串
        函数4显示字符串
        函数5显示字符串
        函数6显示字符串
        函数7显示字符串
        函数8显示字符串
        函数9显示字符串
        函数10显示字符串
        函数11显示字符串
        函数12显示字符串
        函数13显示字符串
        函数14显示字符串
        函数15显示字符串
        函数16显示字符串
        函数17显示字符串
        函数18显示字符串
        函数19显示字符串
        函数20显示字符串
        总数
    End Enum
#End Region

#Region "用于处理字符串"

    ''' <summary>
    ''' Eleven string positions at 0 to 10, so 总数 is 11.
    ''' </summary>
    Public Enum String_Set
        字符串1
        字符串2
        字符串3
        字符串4
        字符串5
        字符串6
        字符串7
        字符串8
        字符串9
        字符串10
        字符串11
        总数
    End Enum
#End Region

#Region "CBB选择"
    ''' <summary>
    ''' Word 0 holds the count, and four-word SPN/FMI groups start at 1; 总数 81 is 1 + 80, room for
    ''' 20 such groups.
    ''' </summary>
    Public Enum SPNAlarm
        SPN报警个数
        SPN1_1
        SPN1_2
        FMI1_1
        FMI1_2
        总数 = 81
    End Enum

    ''' <summary>
    ''' The same four-word group starts at 0 with no count word; 总数 160 is 40 groups of four.
    ''' </summary>
    Public Enum HMC9000_Config_ECU_SPN
        SPN1_1
        SPN1_2
        FMI1_1
        FMI1_2
        总数 = 160
    End Enum
#End Region

#Region "历史记录"
    ''' <summary>
    ''' 恢复出厂值 is 0 and 恢复标准值 is 1.
    ''' </summary>
    Public Enum Adjust1
        恢复出厂值
        恢复标准值
    End Enum
    ''' <summary>
    ''' Two-word power and energy values store the low word first, the reverse of HMC9000_JianKong,
    ''' e.g. A相有功功率低 27 and 高 28, and 累计有功电能低位 61 and 高位 62. 总数 is 84.
    ''' </summary>
    Public Enum HMP300_JianKongAddr
        公共报警
        发电UAB
        发电UBC
        发电UCA
        发电UA
        发电UB
        发电UC
        发电UA相位
        发电UB相位
        发电UC相位
        发电频率
        保留1
        保留2
        保留3
        ''' <summary>
        ''' The phase currents are 14 to 16 and 保留4 to 保留13 fill 17 to 26.
        ''' </summary>
        A相电流
        B相电流
        C相电流
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        ''' <summary>
        ''' Active, reactive and apparent power blocks take eight words each, starting at 27, 35 and
        ''' 43: three phases as low/high pairs, then the total.
        ''' </summary>
        A相有功功率低
        A相有功功率高
        B相有功功率低
        B相有功功率高
        C相有功功率低
        C相有功功率高
        总有功功率低
        总有功功率高
        A相无功功率低
        A相无功功率高
        B相无功功率低
        B相无功功率高
        C相无功功率低
        C相无功功率高
        总无功功率低
        总无功功率高
        A相视在功率低
        A相视在功率高
        B相视在功率低
        B相视在功率高
        C相视在功率低
        C相视在功率高
        总视在功率低
        总视在功率高
        ''' <summary>
        ''' The power factors are 51 to 54 and the harmonic distortion values 55 to 60, voltage
        ''' phases first.
        ''' </summary>
        A相功率因数
        B相功率因数
        C相功率因数
        平均功率因数
        A相电压谐波畸变率
        B相电压谐波畸变率
        C相电压谐波畸变率
        A相电流谐波畸变率
        B相电流谐波畸变率
        C相电流谐波畸变率
        累计有功电能低位
        累计有功电能高位
        累计无功电能低位
        累计无功电能高位
        控制器型号
        控制器软件版本
        控制器硬件版本
        发布年
        发布月
        发布日
        保留14
        保留15
        保留16
        保留17
        保留18
        保留19
        保留20
        保留21
        保留22
        保留23
        保留24
        保留25
        保留26
        总数
    End Enum
    ''' <summary>
    ''' Reserved labels equal positions. Remote output n is at 19 + n, so output 14 is 33 and 总数 is
    ''' 34.
    ''' </summary>
    Public Enum HMC9000_Fun05
        遥控开机按键
        遥控停机按键
        保留2
        保留3
        遥控消音按键
        遥控复位按键
        遥控试灯按键
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        保留16
        保留17
        保留18
        保留19
        遥控输出口1输出
        遥控输出口2输出
        遥控输出口3输出
        遥控输出口4输出
        遥控输出口5输出
        遥控输出口6输出
        遥控输出口7输出
        遥控输出口8输出
        遥控输出口9输出
        遥控输出口10输出
        遥控输出口11输出
        遥控输出口12输出
        遥控输出口13输出
        遥控输出口14输出
        总数
    End Enum

    ''' <summary>
    ''' Only 总数 is defined, fixed at 200.
    ''' </summary>
    Public Enum CustomXY
        总数 = 200
    End Enum

#End Region

#Region "界面1"
    ''' <summary>
    ''' Page p item d is at 10*(p-1) + d, e.g. page 3 item 1 is 21. The last named member is 40, and
    ''' 总数 is fixed at 205.
    ''' </summary>
    Public Enum HMC9000_Config_CustomInterface
        界面1使能
        界面1第一页数据1选择
        界面1第一页数据2选择
        界面1第一页数据3选择
        界面1第一页数据4选择
        界面1第一页数据5选择
        界面1第一页数据6选择
        界面1第一页数据7选择
        界面1第一页数据8选择
        界面1第一页数据9选择
        界面1第一页数据10选择
        界面1第二页数据1选择
        界面1第二页数据2选择
        界面1第二页数据3选择
        界面1第二页数据4选择
        界面1第二页数据5选择
        界面1第二页数据6选择
        界面1第二页数据7选择
        界面1第二页数据8选择
        界面1第二页数据9选择
        界面1第二页数据10选择

        界面1第三页数据1选择
        界面1第三页数据2选择
        界面1第三页数据3选择
        界面1第三页数据4选择
        界面1第三页数据5选择
        界面1第三页数据6选择
        界面1第三页数据7选择
        界面1第三页数据8选择
        界面1第三页数据9选择
        界面1第三页数据10选择

        界面1第四页数据1选择
        界面1第四页数据2选择
        界面1第四页数据3选择
        界面1第四页数据4选择
        界面1第四页数据5选择
        界面1第四页数据6选择
        界面1第四页数据7选择
        界面1第四页数据8选择
        界面1第四页数据9选择
        界面1第四页数据10选择
        总数 = 205
    End Enum
#End Region

#Region "备车界面"

    ''' <summary>
    ''' Only 0 to 4 are named; 总数 is fixed at 65 rather than following on at 5.
    ''' </summary>
    Public Enum HMC9000_Config_BCInterface
        备车界面使能
        输出口设置
        输出口有效方式
        输出口报警类型
        输出口输出按键
        总数 = 65
    End Enum

#End Region

#Region "状态界面"

    ''' <summary>
    ''' Same shape as HMC9000_Config_BCInterface: five named members and 总数 fixed at 65.
    ''' </summary>
    Public Enum HMC9000_Config_StateInterface
        状态界面使能
        输出口设置
        输出口有效方式
        输出口报警类型
        输出口输出按键
        总数 = 65
    End Enum

#End Region

#Region "MIO14_9100界面"
    ''' <summary>
    ''' Inputs step by 11 from 0 and the two sensor blocks by 45 (66, 111). Outputs step by 10 from
    ''' 156, and two six-word overspeed groups follow at 206 and 212. 转速齿数设置 218 and 额定转速 219 end
    ''' the table at 220.
    ''' </summary>
    Public Enum MIO14_9100_Config
        开关量输入口1设置
        开关量输入口2设置 = 11
        开关量输入口3设置 = 22
        开关量输入口4设置 = 33
        开关量输入口5设置 = 44
        开关量输入口6设置 = 55
        传感器1参数设置 = 66
        传感器2参数设置 = 111
        开关量输出口1设置 = 156
        开关量输出口2设置 = 166
        开关量输出口3设置 = 176
        开关量输出口4设置 = 186
        开关量输出口5设置 = 196
        超速报警1使能 = 206
        超速报警1阈值 = 207
        超速报警1返回值 = 208
        超速报警1延时 = 209
        超速报警1类型 = 210
        超速报警1动作 = 211
        超速报警2使能 = 212
        超速报警2阈值 = 213
        超速报警2返回值 = 214
        超速报警2延时 = 215
        超速报警2类型 = 216
        超速报警2动作 = 217
        转速齿数设置 = 218
        额定转速 = 219
        总数 = 220
    End Enum
#End Region
#Region "MIO14设置"

    ''' <summary>
    ''' Six calibration entries in the same order as the six members that close MIO14_Config at 128
    ''' to 133.
    ''' </summary>
    Public Enum MIO14SensorJZ
        传感器1电阻
        传感器2电阻
        传感器1电流
        传感器2电流
        传感器1电压
        传感器2电压
        总数
    End Enum
    ''' <summary>
    ''' Inputs 1 to 5 take four words each from 0. 保留48 and 保留49 equal their ordinals. Sensor 1's
    ''' block starts at 50 and sensor 2's is pinned at 85, a 35-word block; 传感器2第8个点Y值 at 119 = 85 +
    ''' 34 is its last word. Reserved words run to 127, calibration takes 128 to 133, and 总数 is 134.
    ''' </summary>
    Public Enum MIO14_Config
        开关量输入口1设置
        开关量输入口1有效类型
        开关量输入口1输入延时
        开关量输入口1断线检测
        开关量输入口2设置
        开关量输入口2有效类型
        开关量输入口2输入延时
        开关量输入口2断线检测
        开关量输入口3设置
        开关量输入口3有效类型
        开关量输入口3输入延时
        开关量输入口3断线检测
        开关量输入口4设置
        开关量输入口4有效类型
        开关量输入口4输入延时
        开关量输入口4断线检测
        开关量输入口5设置
        开关量输入口5有效类型
        开关量输入口5输入延时
        开关量输入口5断线检测
        开关量输出口1设置
        开关量输出口1有效类型
        发动机齿数
        发动机额定转速
        燃油输出转速百分比
        开关量输入口1报警转速
        开关量输入口2报警转速
        开关量输入口3报警转速
        超速停机阈值百分比
        超速停机延时值
        超速警告阈值百分比
        超速警告返回值百分比
        电池额定电压
        主用电池过压警告阈值百分比
        备用电池过压警告阈值百分比
        主用电池欠压警告阈值百分比
        备用电池欠压警告阈值百分比
        备用电池切换电压百分比
        主用电池返回电压百分比
        ''' <summary>
        ''' Ordinal 39; the six 百分比 battery settings before it run 33 to 38.
        ''' </summary>
        RPU560设备地址
        安保模式选择
        燃油输出断线检测
        停机输出断线检测
        CAN通信波特率
        开关量输入口4报警转速
        紧急停机断线检测使能
        电源电压1校准
        电源电压2校准
        保留48
        保留49
        传感器1参数设置
        传感器2参数设置 = 85
        传感器2第8个点Y值 = 119
        保留120
        保留121
        保留122
        保留123
        保留124
        保留125
        保留126
        保留127
        传感器1电阻
        传感器2电阻
        传感器1电流
        传感器2电流
        传感器1电压
        传感器2电压
        总数
    End Enum

    ''' <summary>
    ''' Reserved labels equal ordinals from 保留16; 公共报警 is 26 and 传感器1高停机 29, so 总数 is 30.
    ''' </summary>
    Public Enum MIO14_JianKong
        主用电池电压
        备用电池电压
        转速
        RPU560紧急停机状态
        RPU560输出口1状态
        控制器型号
        控制器软件版本
        控制器硬件版本
        发布年
        发布月
        发布日
        传感器1数据
        传感器2数据
        传感器1数据1
        传感器2数据1
        安保模式
        保留16
        保留17
        保留18
        保留19
        保留20
        保留21
        保留22
        保留23
        保留24
        保留25
        公共报警
        电源1过压警告
        传感器1开路警告
        传感器1高停机
        总数
    End Enum

    ''' <summary>
    ''' Sixteen positions: inputs 1 to 6 at 0 to 5, the rest reserved.
    ''' </summary>
    Public Enum MIO14_JianKong_Bit3
        MIO14输入口1状态
        MIO14输入口2状态
        MIO14输入口3状态
        MIO14输入口4状态
        MIO14输入口5状态
        MIO14输入口6状态
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
    End Enum
    ''' <summary>
    ''' Outputs 1 to 6 at 0 to 5, the rest reserved, no 总数 member.
    ''' </summary>
    Public Enum MIO14_JianKong_Bit4
        MIO14输出口1状态
        MIO14输出口2状态
        MIO14输出口3状态
        MIO14输出口4状态
        MIO14输出口5状态
        MIO14输出口6状态
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
    End Enum

    ''' <summary>
    ''' Summary flags take 0 to 4. Input n's shutdown is position 8 + n, so input 5 is 13, followed
    ''' by 超速停机 14 and 欠速停机 15.
    ''' </summary>
    Public Enum MIO14_Alarm_Bit1
        公共报警
        公共警告
        公共停机
        主控通信失败
        越控模式有效
        保留5
        保留6
        保留7
        紧急停机输入
        输入口1停机
        输入口2停机
        输入口3停机
        输入口4停机
        输入口5停机
        超速停机
        欠速停机
    End Enum
    ''' <summary>
    ''' Supply warnings take 0 to 3 and speed warnings 4 and 5. Input n's wire-break flag is
    ''' position 7 + n, and 转速断线警告 is 15.
    ''' </summary>
    Public Enum MIO14_Alarm_Bit2
        电源1过压警告
        电源2过压警告
        电源1欠压警告
        电源2欠压警告
        超速警告
        欠速警告
        保留
        紧急停机断线警告
        输入口1断线警告
        输入口2断线警告
        输入口3断线警告
        输入口4断线警告
        输入口5断线警告
        燃油输出断线警告
        停机输出断线警告
        转速断线警告
    End Enum
    ''' <summary>
    ''' Each sensor takes a four-position group (开路, 高, 低, reserved), so sensor k starts at 4*(k-1)
    ''' and sensor 2 starts at 4.
    ''' </summary>
    Public Enum MIO14_Alarm_Bit3
        传感器1开路警告
        传感器1高警告
        传感器1低警告
        保留3
        传感器2开路警告
        传感器2高警告
        传感器2低警告
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
    End Enum
    ''' <summary>
    ''' Sensor k's high shutdown is position 2*(k-1) with its low shutdown next; 4 to 15 are
    ''' reserved.
    ''' </summary>
    Public Enum MIO14_Alarm_Bit4
        传感器1高停机
        传感器1低停机
        传感器2高停机
        传感器2低停机
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
    End Enum
#End Region
End Module
