' Holds the program-wide state shared by every form: one serial port, the word arrays received
' from the controller, a structure of request flags, CRC bytes, font bitmap tables, language
' offsets and the controller type codes. Everything is a public field of a Module, so any code
' reads and writes the same single copy. None of the fields carries its own locking or validation;
' the values only mean something after other code fills them in.
Imports System.IO.Ports
Imports System.Windows.Forms.Control


Module Define
#Region "定义"
#Region "通讯"
    ''' <summary>
    ''' Created with the SerialPort defaults; being a Module field, every form shares this one port
    ''' object.
    ''' </summary>
    Public COM As New SerialPort '上位机与下位机的通讯
    ''' <summary>
    ''' These arrays are declared without a size, so each is Nothing until code assigns an array;
    ''' indexing before that throws.
    ''' </summary>
    Public InitConfig(), IndataConfig(), ModConfig(), RealTimeData(), BitData() As UShort '从下位机传来的数组
    Public Curve_Type As Byte '控件的类型：1，RealData；2、Set数值设置；3、OptionData数值设置；4、CheckData值设置；5、Bar值设置
    Public Curve_Caption As String '控件的标题
    Public Curve_CommBox As System.Windows.Forms.ComboBox 'Comnbox控件
    Public ReadWriteFlag As Byte '读写标志（4000使用）
    Public Const Mode_Version As UShort = 10 ' 组态版本号（根据当前软件）PC上位机
    ''' <summary>
    ''' The low and high bytes of one 16-bit check value are kept as two separate bytes.
    ''' </summary>
    Public CRCL, CRCH As Byte '循环冗余校验（低字节和高字节）
    Public InData() As UShort '从下位机传送过来的数组
    Public ModAddr As Byte '下位机模块地址（RDK设置数）
    Public Tmr_Rxd_Flag, Com_Hold, Com_Err, ComData_Err As Boolean
    Public OtherStrWord, OtherStrAsc, LabelStrWord, MenuString As String
    Public OtherStrWordUcode, OtherStrAscUcode, LabelStrWordUcode, StrWordUcode, StrWord, StrWord560 As String
    Public WorkNum, DelayDisplayTime As Byte ' 形参
    Public Tag_treeview As Integer
    Public ZK_Num_HZ, ZK_Num_OHZ, ZK_Num_OASC, ZK_Num_Label As Integer ' 形参
    Public EventLog(,) As String
    Public GetName(), GetActionName() As String
    Public GetValue() As String
    ''' <summary>
    ''' Cmd is a Structure, a value type, so copying ComCmd to a local and setting a flag there
    ''' leaves this field unchanged.
    ''' </summary>
    Public ComCmd As Cmd
    Public JZSJData() As UShort
    Public JZDataBuf(), JZAddrBuf() As UShort

    Public Enum Language As Integer ' 枚举变量
        简体中文
        英文
        其它
    End Enum

    ''' <summary>
    ''' Groups the pending request flags; RemoteControl and WriteJZData are numeric rather than
    ''' Boolean, so they can carry more than on or off.
    ''' </summary>
    Public Structure Cmd
        Public RConfig As Boolean '发送读组态命令
        Public WConfig As Boolean ' 发送设置组态设置命令
        Public RemoteControl As Byte
        Public RData As Boolean '发送读命令
        Public RModeConfig As Boolean '发送读组态标识
        Public ClrEventLog As Boolean '发送清空日志命令
        Public ReadEventLog As Boolean '发送读日志命令
        Public ReadAlarmOrEventLog As Boolean '发送读报警次数空名日志命令
        Public ReadJZData As Boolean '发送命令读取校准值
        Public WriteJZData As UInt32
    End Structure

    ''' <summary>
    ''' 总数 has no explicit value and so becomes 3, the count of the three actions above, which makes
    ''' it usable as an array length.
    ''' </summary>
    Public Enum Action As Byte ' 枚举变量
        报警停机 = 0
        警告 = 1
        指示 = 2
        总数
    End Enum

#End Region
#Region "中英文转换"
    'HMC4000控件类的（中英）转换
    Public Const HMC4000_PY1 As Integer = 14 '窗体控件的所在位置：0-12个
    ''' <summary>
    ''' The offsets rise in order, and each one marks where the next range of indices begins.
    ''' </summary>
    Public Const HMC4000_PY2 As Integer = 63 '13-61个控件
    Public Const HMC4000_PY3 As Integer = 203 '62-201个控件
    Public Const HMC4000_PY4 As Integer = 245 '202-242个控件
    Public Const HMC4000_PY5 As Integer = 275 '243-272个控件
    Public Const HMC4000_PY6 As Integer = 286 '273-284个控件
    Public Const HMC4000_PYStrStart As Integer = 339 '286时有用重新排列-----，括下面字符串的存储--方便CreateIndex以后的函数使用
    Public Const HMC4000_PYStrStart_US As Integer = 449 '461时有用重新排列-----，括下面字符串的存储--方便CreateIndex以后的函数使用
    ''' <summary>
    ''' HMC4000_PYMAX minus HMC4000_PYStrStart_US is 559 - 449 = 110, the same as 449 - 339, so the
    ''' two string blocks are the same length.
    ''' </summary>
    Public Const HMC4000_PYMAX As Integer = 559 '463时有用重新排列-----，括下面字符串的存储--方便CreateIndex以后的函数使用
    'JZ中英控件列表
    Public Const JZ_PY1 As Integer = 59 ' 形参
    '实时数据监视中英转换
    Public Const RealData_PY1 As Integer = 112 ' 形参
    Public Const RealData_PY2 As Integer = 123 '形参
#End Region

    Public OperatePower As Byte ' 操作密码
    ''' <summary>
    ''' SolidBrush is IDisposable; this brush is shared for the whole run, so a single drawing
    ''' routine must not dispose it.
    ''' </summary>
    Public LcdBackColor As New SolidBrush(Color.GreenYellow) ' 结构
    Public LcdFontColor As New SolidBrush(Color.Black) 'LCD字体
    Public CloseForm As String ' 关闭窗体
    Public USB_Com As Boolean ' USB窗体参数，默认断开USB
    Public YzCode As Byte
    Public ReadContrName As Boolean = False
    Public KeyName As String

#Region "LCD面板"
    ''' <summary>
    ''' In VB the number is the upper bound, so this buffer has 88 bytes, indices 0 to 87.
    ''' </summary>
    Public LCD_Buffer(87) As Byte
    Public ContorlType As UInt16
    Public ActionType() As String
    Public SensorIndex, InputIndex As Byte
    Public ReturnFlag As Boolean
    Public LanguageNameStr As String
    Public LanguagePath As String
    ''' <summary>
    ''' Each table is rows by bytes per row: Hzk is 1024×24, Ezk is 246×12, Tzk is 512×24 and Qzk is
    ''' 512×12.
    ''' </summary>
    Public Hzk(1023, 23), Ezk(245, 11), Tzk(511, 23), Qzk(511, 11) As Byte
    Public WriteChinese As Boolean
    Public WriteOther As Boolean
#End Region


    Public Output_Frm_Num As Byte

    Public Input_Frm_Num As Byte
    Public Realay_define_Num As Byte
    Public Sensor_Frm_Num As Byte
    Public Bat_Frm_Num As Byte
    Public Sensor_Addr As UInt32
    Public Sensor_Addr1 As UInt32
    ''' <summary>
    ''' InitStr holds seven labels, and InitValue(6) has exactly seven slots, so the two pair up by
    ''' index.
    ''' </summary>
    Public InitStr() As String = {"模块", "语言", "端口", "波特率", "技术员1", "技术员2", "工程师"}
    Public InitValue(6) As String

    ''' <summary>
    ''' Bounds of (1, 1) give a 2×2 table of strings.
    ''' </summary>
    Public OperatePW(1, 1) As String
    Public RemoteContorlFlag As Byte = 1
    Public CancelFlag As Byte = 1

    Public WStrWordUcodeFlag As Boolean '转码时采用宽字符WriteLine

#Region "控制器升级 控制器类型"
    Public Const HMC4000TYPE As UInt16 = &H1770 ' 6000（控制器类型）
    Public Const HMC4000TYPE_Str As String = "HMC4000"
    Public Const HMC4000MPU As UInt16 = 0 ' 控制器的类别：MPU板
    Public Const HMC4000MPU_Str As String = "HMC4000MPU" ' 控制器的类别：MPU板
    Public Const HMC4000CAN As UInt16 = 1 ' CAN板
    Public Const HMC4000CAN_Str As String = "HMC4000CAN"
    Public Const HMC4000M_MPU As UInt16 = 2 ' 控制器的类别：MPU板
    Public Const HMC4000M_MPU_Str As String = "HMC4000M-MPU" ' 控制器的类别：MPU板
    Public Const HMC4000M_CAN As UInt16 = 3 ' CAN板
    Public Const HMC4000M_CAN_Str As String = "HMC4000M-CAN"
    Public Const RPU560 As UInt16 = &H2404 ' 9220
    Public Const RPU560_Str As String = "RPU560"
    Public ContorlTypeStr As String = "HMC4000"
    ''' <summary>
    ''' This starts as the running application's own ProductVersion string and stays so until some
    ''' code reassigns it.
    ''' </summary>
    Public ContorlSoftVerStr As String = Application.ProductVersion ' 取下位机（控制器）的版本号
    Public ContorlSoftVer As UInt16 = 1 ' 取下位机（控制器）的版本号
#End Region

    Public SpeedFlag As Boolean = True ' 高速标志：默认高速
    Public ByteNum As String = "" ' 发送的命令字

    Public Wi As Short = 0 ' 1~256，用于 GetInput 和 GetAlarms （调用500ms、1000ms中英转码时有用，从下位机返回的数值，循环计数）
    Public Si As Short = 0 ' 用于GetSensors（调用50ms、200ms中英转码时有用，从下位机返回的数值，循环计数）
    Public Oi As Short = 0 ' 用于GetOutputs（调用50ms、200ms中英转码时有用，从下位机返回的数值，循环计数）
    Public Qi As Short = 0 ' 用于GetOutputs（调用50ms、200ms中英转码时有用，从下位机返回的数值，循环计数）
    Public WriteZiKuFlag As Boolean = True ' 字库缩小，不需要写
    Public Display_Str As Boolean = False
    Public Display_Output_Costom As Boolean = False ' 是否分页（内、外标的）
#Region "可编程"
    ''' <summary>
    ''' A bound of 10 gives 11 slots, indices 0 to 10; the arrays below use the same bound so that
    ''' they stay parallel by index.
    ''' </summary>
    Public Config_string_define_dis(10) As String '10个固定字符串
    Public Config_string_define_CN_dis(10) As String
    Public Config_string_define_US_dis(10) As String
    Public Config_string_define(10) As String
    Public Config_string_define_CN(10) As String
    Public Config_string_define_US(10) As String
    Public Config_string_addr(10) As UInt16
    Public ConnectTimes As Byte = 0
    Public FirstConnect As Boolean
#End Region

#End Region
End Module
