' Holds the program-wide state shared by forms and communication code: the serial, Modbus TCP and
' cloud connections, the raw configuration word tables for SYDETIX and MIO14 controllers,
' real-time data buffers, pending command flags, LCD and font buffers, and word offsets into the
' configuration table. Members of a VB Module are shared and need no qualifier, so any code in the
' project reads and writes the one copy of each field directly. Arrays declared with empty
' parentheses are Nothing until other code sizes them with ReDim, which must happen before any
' indexing.
Imports System.IO.Ports

Module Define

#Region "公共变量"
    Public ConfigFlag As Boolean = False
    ''' <summary>
    ''' Both connection objects stay Nothing until assigned, so code using TCPClient or
    ''' TCPCloudClient must create them first.
    ''' </summary>
    Public TCPClient As ModbusTCP
    Public TCPCloudClient As TCPClient1
    Public FileVerNum As Integer = 1001
    Public FileVer As Integer
    Public ModuleVer As String = "0"
    Public Const Mode_Version As UShort = 10
    Public Const SoftwareNumber As String = "1.0.0.1"
    ''' <summary>
    ''' Created once when the module is first used and shared by all callers; set the port name,
    ''' baud rate and other settings while the port is closed, before calling Open.
    ''' </summary>
    Public COM As New SerialPort
    Public CRCL As Byte
    Public CRCH As Byte
    Public InData() As UShort
    Public ModAddr As Byte
    Public OperatePower As Byte
    Public CloseForm As String
    Public ToolStripTB4 As Boolean
    Public Tmr_Rxd_Flag As Boolean
    Public Com_Hold As Boolean
    Public Com_Err As Boolean
    Public ComData_Err As Boolean
    Public USB_Com As Boolean
    Public YzCode As Byte
    Public OtherStrWord As String
    Public OtherStrAsc As String
    Public LabelStrWord As String
    Public MenuString As String
    Public OtherStrWordUcode As String
    Public OtherStrAscUcode As String
    Public LabelStrWordUcode As String
    Public StrWordUcode As String
    Public StrWord As String
    Public WorkNum As Byte
    Public DelayDisplayTime As Byte

    ''' <summary>
    ''' These three tables, like the other arrays declared with empty parentheses here, stay Nothing
    ''' until sized; reading an element before then throws NullReferenceException.
    ''' </summary>
    Public InitConfig_SYDETIX() As UShort '原始配置数据
    Public IndataConfig_SYDETIX() As UShort '原始配置数据
    Public ModConfig_SYDETIX() As UShort '原始修改参数
    Public RealTimeData() As UShort
    Public RealTimeData_SPN() As UShort
    Public RealTimeData_MIO14() As UShort
    Public RealTimeData_Fuel() As UShort
    Public BitData() As UShort


    Public InitConfig_MIO14() As UShort '原始配置数据
    Public IndataConfig_MIO14() As UShort '原始配置数据
    Public ModConfig_MIO14() As UShort '原始修改参数

    Public Tag_treeview As Integer
    Public FirstConnect As Boolean

    Public ZK_Num_HZ As Integer
    Public ZK_Num_OHZ As Integer
    Public ZK_Num_OASC As Integer
    Public ZK_Num_Label As Integer
    Public EventLog(,) As String

    ''' <summary>
    ''' Ascending word offsets where each section of the SYDETIX configuration table begins; the gap
    ''' to the next offset gives a section's size, so the system section runs from 209 to 223, 15
    ''' words, because the engine section starts at 224.
    ''' </summary>
    Public Const HMC9000_PY1 As Integer = 12 '模式
    Public Const HMC9000_PY2 As Integer = 118 '模式
    Public Const HMC9000_PY3 As Integer = 209 '系统
    Public Const HMC9000_PY4 As Integer = 224 '发动机
    Public Const HMC9000_PY5 As Integer = 674 '使能
    Public Const HMC9000_PY6 As Integer = 872 '模拟输入
    Public Const HMC9000_PY7 As Integer = 1012 '开关输入
    Public Const HMC9000_PY8 As Integer = 1912 '调速输出
    Public Const HMC9000_PY9 As Integer = 3982 '电流输出
    Public Const HMC9000_PY10 As Integer = 4334 '电压输出
    Public Const HMC9000_PY11 As Integer = 4654 '继电器输出
    Public Const HMC9000_PY12 As Integer = 6094 '调速PID
    Public Const HMC9000_PY13 As Integer = 6094 '电流电压PID
    Public Const HMC9000_PY14 As Integer = 6409 '巡检故障
    Public Const HMC9000_PY15 As Integer = 6961 '怠速
    Public Const HMC9000_PY16 As Integer = 7121 '通信
    Public Const HMC9000_PY17 As Integer = 7341 '显示设定
    Public Const HMC9000_PY18 As Integer = 7541 '密码更改
    Public Const HMC9000_PY19 As Integer = 7781 '保存所有和读取所有
    Public Const HMC9000_PY20 As Integer = 7986 '复位
    Public Const HMC9000_PY21 As Integer = 8051 '保留
    ''' <summary>
    ''' The Chinese and English string areas are both 3575 words long (11691 - 8116 and 15266 -
    ''' 11691), and HMC9000_PYMAX marks the word just past the English area.
    ''' </summary>
    Public Const HMC9000_PY_STRING_START_CN As Integer = 8116
    Public Const HMC9000_PY_STRING_START_US As Integer = 11691
    Public Const HMC9000_PYMAX As Integer = 15266

    Public Const MIO14_PY1 As Integer = 134
    ''' <summary>
    ''' Upper bound, not count, of the SYDETIX configuration tables (indices 0 to 15265).
    ''' </summary>
    Public Const TotalConfigNum As Integer = HMC9000_PYMAX - 1
    ''' <summary>
    ''' Word count of the MIO14 configuration table (indices 0 to 133).
    ''' </summary>
    Public Const TypeMIO14configNum As Integer = MIO14_PY1

    Public Const JZ_PY1 As Integer = 30


    Public Const RealData_PY1 As Integer = 300
    Public Const RealData_PY2 As Integer = 30
    ''' <summary>
    ''' Bound 324 gives 325 elements, indices 0 to 324; the four arrays are sized alike, so one
    ''' index reaches an entry's address and its text in each language.
    ''' </summary>
    Public Config_string_define(324) As String
    Public Config_string_addr(324) As UShort
    Public Config_string_define_US(324) As String
    Public Config_string_define_CN(324) As String

#End Region

#Region "键盘操作"
    Public ControlType As UShort
    Public SelectType As UShort
    Public ControlType1 As UShort
    Public ComStyle As Byte
    Public SensorIndex As Byte
    Public InputIndex As Byte
#End Region

#Region "库存变量定义"
    Public ActionType() As String
    Public LanguageNameStr As String
    Public LanguagePath As String
    ''' <summary>
    ''' Members carry fixed stored numbers rather than list positions, so the last member is 3 while
    ''' the third is 2.
    ''' </summary>
    Public Enum Language
        简体中文 = 0
        英文 = 1
        其它 = 2
        繁体中文 = 3

    End Enum
    Public WriteChinese As Boolean
    Public WriteOther As Boolean
    Public Sensor_Frm_Num As Byte
    Public Bat_Frm_Num As Byte
    Public Sensor_Addr As UInteger
    Public Sensor_Addr1 As UInteger
    Public Output_Addr_PY As UInteger
    Public Input_Addr_PY As UInteger
    Public Output_Frm_Num As Byte
    Public Input_Frm_Num As Byte
    Public SPN_Frm_Num As Byte
    Public Interface_Num As UInteger
    Public WStrWordUcodeFlag As Boolean
    Public IfWriteConfig As Boolean
    Public isLoadPictrue As Boolean
#End Region

#Region "事件历史记录"
    ''' <summary>
    ''' Hex 7530 is 30000 decimal.
    ''' </summary>
    Public Const EventAddr As UInt32 = &H7530

    Public Const EventCount As UInt16 = 500
    ''' <summary>
    ''' Nothing until sized; every field is a String, so numeric values must be formatted as text
    ''' before being stored in a record.
    ''' </summary>
    Public EventRecord() As _EventRecord
    Public Structure _EventRecord
        Public EventType As String '事件类型
        Public EventItem As String '事件项目
        Public EventData As String '事件数据
        Public Speed As String
        Public WaterTemp As String
        Public OilTemp As String
        Public OilPress As String
        Public EventDate As String '事件日期
        Public EventTime As String '事件时间
        Public SPN As String
        Public FMI As String
    End Structure
#End Region

#Region "过程记录"
    ''' <summary>
    ''' Hex 6000 is 24576 decimal, below EventAddr.
    ''' </summary>
    Public Const RecordingAddr As UInt32 = &H6000
    Public Const RecordingCount As UInt16 = 500

#End Region

#Region "曲线选择"
    Public Curve_Type As Byte
    Public Curve_Caption As String
    Public Curve_CommBox As ComboBox
#End Region

#Region "曲线定义"
    ''' <summary>
    ''' DisCurve and CurveDefine are single shared values; because both are structures, changing a
    ''' copy held in a local variable leaves the shared value unchanged.
    ''' </summary>
    Public DisCurve As Curve
    Public CurveDefine As _CurveDefine


    Public Enum _Curve_Type
        温度 = 0
        油压 = 1
        液位 = 2
        调速 = 3
    End Enum
    Public Enum _Curve_DefineName
        自定义电阻曲线 = 0
        自定义4_20mA = 1
        自定义0_5V = 2
    End Enum
    Public Structure _CurveDefine
        Public Curve_Pro_BaseX As Integer
        Public Curve_Pro_BaseY As Integer
        Public Curve_Pro As Boolean
        Public Curve_Type As _Curve_Type
        Public Curve_User As Boolean
        Public Curve_DefineName As _Curve_DefineName
        Public Curve_Index As Byte
        Public Curve_Name As String
        Public Curve_Caption As String
    End Structure

    ''' <summary>
    ''' Points stays Nothing until an array is assigned, so code must fill or check it before
    ''' looping over it.
    ''' </summary>
    Public Structure Curve
        Public Points() As Point
    End Structure

#End Region

    ''' <summary>
    ''' InitStr has seven entries, indices 0 to 6, matching the seven slots of InitValue(6);
    ''' info_Language = 1 selects the language slot, InitValue(1).
    ''' </summary>
    Public InitStr() As String = {"模块", "语言", "端口", "波特率", "技术员1", "技术员2", "工程师"}
    Public InitValue(6) As String
    ''' <summary>
    ''' Bounds (1, 1) give a 2 x 2 table of strings.
    ''' </summary>
    Public OperatePW(1, 1) As String
    '开关1接通--控制,开关2接通-远程
    Public RemoteContorlFlag As Byte = 1 '控制权标志
    Public CancelFlag As Byte = 1 '控制权取消标志
    Public SpeedFlag As Boolean = True
    Public KeyName As String
    Public ByteNum As String = ""

    Public ReadWriteFlag As Byte
    ''' <summary>
    ''' Values of ReadWriteFlag: 1 when a page reloads from IndataConfig after a read, 2 when it
    ''' stores into IndataConfig before a write, 0 once the page has done so.
    ''' </summary>
    Public Enum ComFunctionCode As Byte
        None = 0
        ReadOutput = 1
        WriteOutput = 2
    End Enum
    ''' <summary>
    ''' Each member is defined from ComFunctionCode, so the two enums stay numerically equal:
    ''' NONE_STATUS is 0, READ_CONFIG_DATA is 1 and WRITE_CONFIG_DATA is 2; both enums are Byte,
    ''' like ReadWriteFlag.
    ''' </summary>
    Public Enum READ_WRITE_FLAG As Byte
        NONE_STATUS = ComFunctionCode.None
        READ_CONFIG_DATA = ComFunctionCode.ReadOutput
        WRITE_CONFIG_DATA = ComFunctionCode.WriteOutput
    End Enum
    ''' <summary>
    ''' First string slot of the 14 outputs.
    ''' </summary>
    Public Enum Config_Str_Addr
        Output = String_Config.HMC9000_Output1
    End Enum
    ''' <summary>
    ''' Start of the 14 outputs x 10 words in IndataConfig_SYDETIX (register 7500).
    ''' </summary>
    Public Enum IndataConfigAddr_SYDETIX
        Output = HMC9000_PY6
    End Enum
    ''' <summary>
    ''' First word of an output record: 500 outputs an alarm item, 1 is the user-named function.
    ''' </summary>
    Public Enum OutputFlag
        AlarmFlag = 500
        FunctionFlag = 1
    End Enum
    ''' <summary>
    ''' Exposes only the first two Language members, so CN is 0 and EN is 1, and either converts to
    ''' Language without remapping.
    ''' </summary>
    Public Enum SELECT_LANGUAGE
        CN = Language.简体中文
        EN = Language.英文
    End Enum
    ''' <summary>
    ''' Index of the language in InitValue and InitStr.
    ''' </summary>
    Public Const info_Language As Integer = 1

    Public Wi As Short = 0
    Public Si As Short = 0
    Public Oi As Short = 0
    Public Qi As Short = 0
    Public WriteZiKuFlag As Boolean = True

    ''' <summary>
    ''' Bound 87 gives 88 bytes, indices 0 to 87.
    ''' </summary>
    Public LCD_Buffer(87) As Byte

    ''' <summary>
    ''' Two-dimensional byte tables whose first index counts rows and whose second counts bytes per
    ''' row: Ezk is 246 x 12 (2952 bytes), Tzk 512 x 24, Qzk 512 x 12 and Hzk 1024 x 24 (24576
    ''' bytes).
    ''' </summary>
    Public Ezk(245, 11) As Byte
    Public Tzk(511, 23) As Byte
    Public Qzk(511, 11) As Byte
    Public Hzk(1023, 23) As Byte

    ''' <summary>
    ''' Both brushes are created once at module start and shared; disposing either would make any
    ''' later drawing with it fail.
    ''' </summary>
    Public LcdBackColor As New SolidBrush(Color.GreenYellow)
    Public LcdFontColor As New SolidBrush(Color.Black)
    Public ReturnFlag As Boolean
    Public MenuIndex As Byte
    Public SensorType As Byte
    Public OutPutSensorIndex As Byte

    Public Curve_List_MIO14 As Byte = 0


    Public Realay_define_Num_Out As Byte = 1
    Public Realay_define_Num_In As Byte = 1
    Public Realay_define_Num_FMI As Byte = 1
    Public Display_Str As Boolean = False
    Public Display_Output_Costom As Boolean = False

    ''' <summary>
    ''' 总数 equals 5, the count of the five actions numbered 0 to 4, so it can serve as an exclusive
    ''' loop bound or an array size.
    ''' </summary>
    Public Enum Action As Byte
        停机 = 0
        减载 = 1
        报警 = 2
        警告 = 3
        指示 = 4
        总数 = 5
    End Enum

    Public WorkDoneStateStr() As String '作功状态信息

#Region "控制命令"

    ''' <summary>
    ''' Groups per-operation request flags; ComCmd is the one shared instance, and because Cmd is a
    ''' structure, setting a field on a copy leaves ComCmd unchanged.
    ''' </summary>
    Public Structure Cmd
        Public RConfig As Boolean
        Public WConfig As Boolean
        Public RemoteControl As Byte
        Public RData As Boolean
        Public RModeConfig As Boolean
        Public ClrEventLog As Boolean
        Public ReadEventLog As Boolean
        Public ClrRecordingLog As Boolean
        Public ReadRecordingLog As Boolean
        Public WriteJZData As UInt32
        Public WritePLC As Boolean
        Public ReadPLC As Boolean
        Public ReadPLCDebugData As Boolean
        Public EditPLC As Boolean
        Public WritePicture As Boolean
    End Structure
    Public ComCmd As Cmd

#End Region

    ''' <summary>
    ''' Numbering starts at 1, so a zero value matches no connection type.
    ''' </summary>
    Public Enum ComType
        Com = 1
        USB = 2
        TCP_IP = 3
    End Enum
    Public WriteSync As Boolean = False

#Region "继载"
    Public JZSJData() As UInt16
    Public JZSJData1() As UInt16
    Public JZDataBuf() As UInt16
    Public JZAddrBuf() As UInt16
#End Region

#Region "外围液晶屏"
    Public NowWriteZK As Boolean = False
    Public GetName() As String
    Public GetActionName() As String
    Public GetValue() As String

    ''' <summary>
    ''' Bounds (271, 59) give 272 x 60 = 16320 bytes.
    ''' </summary>
    Public PicData(271, 59) As Byte
    ''' <summary>
    ''' Hex 8004000 with the UL suffix is typed ULong, matching the UInt64 field; it equals
    ''' 134234112 decimal.
    ''' </summary>
    Public WritePic_Addr As UInt64 = &H8004000UL
#End Region


End Module
