' Holds public, module-wide string arrays, most of them in _C/_E pairs, which any code in the
' program can read or replace. None of them is sized or filled here, so each one stays Nothing
' until it is assigned, and indexing one before that throws a NullReferenceException.
Partial Module ParaSet


    ''' <summary>发动机型号</summary>
    Public EngineType_C(), EngineType_E() As String

    ''' <summary>
    ''' A single As String clause after several array names makes every listed name a String array,
    ''' so both names here are String().
    ''' </summary>
    Public Action_C(), Action_E() As String

    Public ActionOutput106_C(), ActionOutput106_E() As String

    ''' <summary>通道选择</summary>
    Public ChannelSelect_C(), ChannelSelect_E() As String

    ''' <summary>速度</summary>
    Public Speed_C(), Speed_E() As String

    Public Language_C(), Language_E() As String

    ''' <summary>
    ''' Unlike most entries, this list and the next two have a _C array but no _E partner.
    ''' </summary>
    Public Can_Com_C() As String

    Public Com_C() As String

    Public StopBit_C() As String

    ''' <summary>主题</summary>
    Public Theme_C() As String

    Public FeedbackType_C(), FeedbackType_E() As String

    Public ShangDianModule_C(), ShangDianModule_E() As String

    ''' <summary>
    ''' These three names also end only in _C, so a lookup that expects a matching _E array has
    ''' nothing to find for them.
    ''' </summary>
    Public Remote_Can_Com_C() As String
    Public MIO14_Can_Com_C() As String
    Public ECUDisplay_C(), ECUDisplay_E() As String
    Public Input_C(), Input_E() As String
    Public InputAv_C(), InputAv_E() As String
    Public InputRanage_C(), InputRanage_E() As String
    Public OutputAv_C(), OutputAv_E() As String
    Public Output_C(), Output_E() As String
    Public RPU560_Input_C(), RPU560_Input_E() As String
    Public RPU560_Output_C(), RPU560_Output_E() As String
    Public RPU560_OutputB_C(), RPU560_OutputB_E() As String
    Public RPU560_OutputA_C(), RPU560_OutputA_E() As String
    Public Av_C(), Av_E() As String
    Public AIN16SensorType_C(), AIN16SensorType_E() As String
    Public SensorType_C(), SensorType_E() As String
    Public SensorAlarm_C(), SensorAlarm_E() As String
    Public SensorChannelType_C(), SensorChannelType_E() As String
    Public GearBoxState_C(), GearBoxState_E() As String
    Public SensorAlarmType_C(), SensorAlarmType_E() As String
    Public ECUSensor_C(), ECUSensor_E() As String
    Public DiffAver_C(), DiffAver_E() As String
    Public AIN8SensorType_C(), AIN8SensorType_E() As String
    Public RPU560BSensorType_C(), RPU560BSensorType_E() As String

    ''' <summary>
    ''' These three arrays and ThemeChoose stand alone, with no _C/_E suffix or partner.
    ''' </summary>
    Public UnitT(), UnitP(), UnitL() As String
    Public ThemeChoose() As String
    Public Temperature_C(), Temperature_E() As String
    Public Pressure_C(), Pressure_E() As String
    Public Percentage_C(), Percentage_E() As String
    Public K_type_C(), K_type_E() As String
    Public info_Text_C(), info_Text_E() As String
    Public EngState_C(), EngState_E() As String
    Public RemoteStartState_C(), RemoteStartState_E() As String
    Public ATSState_C(), ATSState_E() As String

    ''' <summary>
    ''' These are declared one per line instead of in pairs, but each is still an unsized String
    ''' array.
    ''' </summary>
    Public Key_Output_C() As String      '输出下拉框
    Public Key_Output_E() As String      '输出下拉框
    Public Key_Output_9000A_C() As String      '输出下拉框
    Public Key_Output_9000A_E() As String      '输出下拉框
    Public LED_C() As String                    'LED配置
    Public LED_E() As String
    Public SPN_C() As String                    '自定义SPN
    Public OilUnit_C() As String                 '油耗单位自定义

    Public SelfCheckType_C(), SelfCheckType_E() As String
    Public ExhaustFlapAct_C(), ExhaustFlapAct_E() As String
    Public RPU560_Mode_C(), RPU560_Mode_E() As String
    Public Output_HMP300_C(), Output_HMP300_E() As String
    Public OutputA_HMP300_C(), OutputA_HMP300_E() As String
    Public OutputB_HMP300_C(), OutputB_HMP300_E() As String

    Public WTS_GL_9000A_C(), WTS_GL_9000A_E() As String
    Public OPS_GL_9000A_C(), OPS_GL_9000A_E() As String

    ''' <summary>
    ''' Here the _E array is declared before the _C array, and that order has no effect on either.
    ''' </summary>
    Public Output106_E(), Output106_C() As String
    Public ShutDown1_C(), ShutDown1_E() As String
    Public ShutDown2_C(), ShutDown2_E() As String
    Public Alarm1_C(), Alarm1_E() As String
    Public Alarm2_C(), Alarm2_E() As String

    ''' <summary>
    ''' Because every array has public module scope, assigning a new array to a name changes it for
    ''' all code that reads it.
    ''' </summary>
    Public EventLogging_C(), EventLogging_E() As String

End Module
