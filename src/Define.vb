' Holds the program-wide shared state for a tool that talks to a module over a serial port: offset
' constants, module identity strings, arrays for configuration, real-time, bit and calibration
' data, communication flags, password and language tables, font-table arrays and LCD drawing
' brushes. The module has no methods. Every member is Public and shared by all callers. Arrays
' declared without bounds stay Nothing until they are sized with ReDim, so that must happen before
' any index is read.
Imports System
Imports System.IO.Ports
Imports Microsoft.VisualBasic

Module Define

  '在通电重新运行时，需要重新上传的参数：YzCode

    '配置参数结构
#Region "定义配置参数数组"
    ''' <summary>
    ''' Offsets rise from 27 to 315. CONFIG_PY3 and CONFIG_PY4 share 97, and CONFIG_PYMAX repeats
    ''' CONFIG_PY9, so each pair resolves to the same position.
    ''' </summary>
    Public Const CONFIG_PY1 As Integer = 27   '配置参数配置偏移量
    Public Const CONFIG_PY2 As Integer = 81   '配置参数配置偏移量
    Public Const CONFIG_PY3 As Integer = 97   '配置参数配置偏移量
    Public Const CONFIG_PY4 As Integer = 97   '配置参数配置偏移量
    Public Const CONFIG_PY5 As Integer = 131   '配置参数配置偏移量
    Public Const CONFIG_PY6 As Integer = 143   '配置参数配置偏移量
    Public Const CONFIG_PY7 As Integer = 155
    Public Const CONFIG_PY8 As Integer = 195
    Public Const CONFIG_PY9 As Integer = 315   '配置参数配置偏移量
    Public Const CONFIG_PYMAX As Integer = 315
    ''' <summary>
    ''' A bound of 1 gives two elements, indexes 0 and 1; storing more entries needs a ReDim first.
    ''' </summary>
    Public Config_string_define_dis(1) As String
    Public Config_string_define_CN_dis(1) As String
    Public Config_string_define_US_dis(1) As String
    Public Config_string_define(1) As String
    Public Config_string_define_CN(1) As String
    Public Config_string_define_US(1) As String
    Public Config_string_addr(1) As UInt16

    ''' <summary>
    ''' These dynamic arrays start as Nothing, so indexing one before a ReDim throws a
    ''' NullReferenceException.
    ''' </summary>
    Public InitConfig() As UInt16
    Public IndataConfig() As UInt16
    Public ModConfig() As UInt16
    Public RealTimeData() As UInt16
    Public BitData() As UInt16
#End Region

    Public Curve_Type As Byte
    Public Curve_Caption As String
    Public Curve_CommBox As ComboBox
    ''' <summary>
    ''' Holds a ReadWriteSub value as a plain Byte, so nothing stops a byte other than 1 or 2 from
    ''' being stored.
    ''' </summary>
    Public ReadWriteFlag As Byte
    ''' <summary>
    ''' Values of ReadWriteFlag: the page loads its values (Read) or stores them (write).
    ''' </summary>
    Public Enum ReadWriteSub As Byte
        Read = 1
        write = 2
    End Enum
    Public Const Mode_Version As UShort = 10
    Public CRCL As Byte
    Public CRCH As Byte

    Public InData() As UInt16

    Public ModAddr As Byte  ' '模块地址
    Public Tmr_Rxd_Flag As Boolean
    Public Com_Hold As Boolean  '通讯挂起标志
    Public Com_Err As Boolean  '通讯是否成功标志
    Public ComData_Err As Boolean  '通讯数据错误

    ''' <summary>
    ''' A single SerialPort is created when the module is first used and shared by every caller;
    ''' constructing it does not open the port.
    ''' </summary>
    Public COM As New SerialPort()

    Public MODULE_VERSION As String = "V" + Application.ProductVersion
    Public MODULE_VERSION1 As String = Application.ProductVersion
    Public Const MODULE_TYPE As Integer = 0
    Public Const MODULE_TYPE_EX As Integer = 360   '模拟量接口卡型号
    Public Const MODULE_STR As String = "HMP300-2"
    Public Const MODULE_EX As String = "JNPDJCA/JNPDJCB"
    Public Const JZ_PY1 As Integer = 23  '偏移量
    Public Const JZ_PY2 As Integer = 23  '偏移量
    Public Const JZ_PY3 As Integer = 23  '偏移量
    Public Const JZ_PY4 As Integer = 23  '偏移量
    Public Const RealData_PY1 As Integer = 188 '偏移量
#Region "定义密码及功能菜单"
    ''' <summary>
    ''' Bounds of (1, 1) give a 2 by 2 table of four strings.
    ''' </summary>
    Public OperatePW(1, 1) As String
    Public OperatePower As Byte
    Public CloseForm As String
#End Region
#Region "定义发送命令结构"
    Public USB_Com As Boolean
    Public RemoteContorlFlag As Byte = 1
    Public CancelFlag As Byte = 1
    Public YzCode As Byte
    Public SpeedFlag As Boolean = True  '高速通信标志，1是速度快，0是速度慢
    Public ByteNum As String = ""
    ''' <summary>
    ''' In VB.NET one As clause types every name in the list, so all four are Short; the other
    ''' multi-name lines in this module follow the same rule.
    ''' </summary>
    Public Wi, Si, Oi, Qi As Short
    Public KeyName As String  '定义按键名称
    Public ContorlType As UShort    '点击命令标识
    Public ActionType() As String   '继电器选择字符串
    ''' <summary>
    ''' The six actions run from 0 to 5, and 总数 = 6 equals their count, so it can size arrays or
    ''' bound loops over them.
    ''' </summary>
    Public Enum Action As Byte
        跳闸停机 = 0
        跳闸 = 1
        警告 = 2
        闭锁 = 3
        指示 = 4
        无作用 = 5
        总数 = 6
    End Enum
    '通信命令结构
    '同时包含COM通信和USB通信两种方式
    Public Structure Cmd
        Dim RConfig As Boolean   '读取配置参数命令
        Dim WConfig As Boolean   '写入配置参数命令
        Dim RemoteControl As Byte   '写入命令命令
        Dim RData As Boolean   '读取实时数据命令
        Dim RModeConfig As Boolean    '读取模式配置参数命令
        Dim ClrEventLog As Boolean    '清事件日志命令
        Dim ReadEventLog As Boolean   '读出事件日志命令
        Dim ReadAlarmOrEventLog As Boolean    '读出报警或事件日志命令
        Dim ReadJZData As Boolean     '读取校准数据命令
        Dim WriteJZData As UInt32    '写校准数据命令
    End Structure
    ''' <summary>
    ''' One shared Cmd instance; its Boolean fields start False and its numeric fields start at
    ''' zero.
    ''' </summary>
    Public ComCmd As Cmd
#End Region
    Public SensorIndex As Byte
    Public InputIndex As Byte
    Public ReturnFlag As Boolean
#Region "定义校准数据数组"
    Public JZSJData() As UInt16  '校准数组
    Public JZDataBuf() As UInt16  '校准数据缓冲
#End Region
#Region "定义模块配置参数字符串索引"
    '----------定义模块配置参数字符串索引-------------
    '定义汉字对照表中的笔画数
    Public StrWord, StrWordUcode As String
    Public WorkNum As Byte  '全局变量,用于循环调用
    '定义延时时间
    Public DelayDisplayTime As Byte
    '定义树型层中的节点标识
    Public Tag_treeview As Integer '定义树型结构中的标志
    Public ZK_Num_HZ, ZK_Num_OHZ, ZK_Num_OASC, ZK_Num_Label As Integer
    Public LanguageNameStr As String
    Public LanguagePath As String
    Public OtherStrWord, OtherStrWordUcode, LabelStrWord, LabelStrWordUcode As String
    Public OtherStrAsc, OtherStrAscUcode, MenuString As String
    Public WStrWordUcodeFlag As Boolean
    Public WriteChinese, WriteOther As Boolean
#End Region
#Region "定义事件表"
    Public EventLog(,) As String
#End Region
#Region "定义显示变量数组"
    Public Display_Str As Boolean = False
    Public GetName() As String
    Public GetActionName() As String
    Public GetValue() As String
    Public Display_Output_Costom As Boolean = False
    Public WriteZiKuFlag As Boolean = True
    ''' <summary>
    ''' Seven labels that line up index for index with the seven slots of InitValue(6).
    ''' </summary>
    Public InitStr() As String = {"模块", "语言", "端口", "波特率", "技术员1", "技术员2", "工程师"}
    Public InitValue(6) As String
    ''' <summary>
    ''' A bound of 87 gives 88 bytes.
    ''' </summary>
    Public LCD_Buffer(87) As Byte  '记录12864液晶的缓存数据
    ''' <summary>
    ''' Hzk and Tzk have 24 bytes per row, Ezk and Qzk 12. Hzk has 1024 rows, Tzk and Qzk 512, and
    ''' Ezk 246.
    ''' </summary>
    Public Hzk(1023, 23), Ezk(245, 11), Tzk(511, 23), Qzk(511, 11) As Byte '定义数组中字库数据
    ''' <summary>
    ''' Both brushes are created once and shared by every user of the module for the life of the
    ''' program.
    ''' </summary>
    Public LcdBackColor As New SolidBrush(Color.GreenYellow)
    Public LcdFontColor As New SolidBrush(Color.Black)
    Public Sensor_Frm_Num, Bat_Frm_Num As Byte
    Public Realay_define_Num, Input_Frm_Num, Output_Frm_Num As Byte
    Public Sensor_Addr, Sensor_Addr1 As UInt32  '通道的起始地址，用于返回某类功能将要显示的画面号
#End Region

    Public Enum Language As Integer
        简体中文 = 0
        英文 = 1
        其它 = 2
    End Enum

End Module
