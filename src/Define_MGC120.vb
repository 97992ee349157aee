' Holds the program-wide state in one VB module: the serial link object and its flags, buffers for
' live, calibration and configuration data, password and key values, curve definitions, event
' records and drawing fonts. Every member is Public and module-level. Any form or routine
' therefore reads and writes the same single copy, which lasts for the life of the process.
Imports Microsoft.VisualBasic
Imports System

Module Define_MGC120
    Public CurrentContr As SmartGen.Common
    Public CurrentMonitorContr As New SmartGen.Common()
    ''' <summary>
    ''' Its 10 elements match JianKong.总数, so every status group index from JianKong1 (0) to
    ''' JianKong10 (9) stays in bounds.
    ''' </summary>
    Public RealTimeByteData(9) As Byte
    ''' <summary>
    ''' VB array bounds are inclusive, so (57) gives 58 elements, equal to Monitor.总数. For example,
    ''' Monitor.发电频率 (13) addresses the 14th element.
    ''' </summary>
    Public RealTimeData(57) As UInt16
    ''' <summary>
    ''' (27) gives 28 elements, equal to Adjust.总数.
    ''' </summary>
    Public JZSJData(27) As UInt16
    Public JZDataBuf() As Long
    Public InData() As UInt16
    Public BigConfig_1000 As BigConfig
    Public BigConfig_1063 As BigConfig
    Public BigConfig_2000 As BigConfig
    Public BigConfig_1106 As BigConfig
    Public WorkNum As Byte = 0
    Public ReadModdataCount As Integer
    Public ReadValueFlag As Boolean = False
    Public isLoadPictrue As Boolean
    Public WithEvents fr As New Form()
    Public ComStyle As Byte
    Public Tmr_Rxd_Flag As Boolean
    Public Com_Hold As Boolean
    ''' <summary>
    ''' Both error flags start True, so the link counts as failed until other code clears them.
    ''' </summary>
    Public Com_Err As Boolean = True
    Public ComData_Err As Boolean = True
    Public COM As System.IO.Ports.SerialPort = SmartGen.Common.COM
    Public ModAddr As Byte
    Public USB_Com As Boolean
    Public YzCode As Byte
    Public ComPort As String
    ''' <summary>
    ''' The seven keys pair by index with the seven slots of InitValue, e.g. InitStr(2) "端口" with
    ''' InitValue(2).
    ''' </summary>
    Public InitStr() As String = {"模块", "语言", "端口", "技术员1", "技术员2", "工程师", "Update"}
    Public InitValue(6) As String

    ''' <summary>
    ''' Numbering starts at 1, so a ComType variable left at its default 0 matches no member.
    ''' </summary>
    Public Enum ComType
        Com = 1
        USB = 2
        TCP_IP = 3
    End Enum

    '记录操作密码
    Public OperatePW(1, 1) As String
    Public OperatePower As Byte
    '记录用户按下的键
    Public KeyName As String
    '产品制式
    Public NewController As Boolean
    '首次连接
    Public FirstConnect As Boolean
    '连接模块名称
    Public CurrentMonitorModuleName As String
    Public CurrentMonitorModuleVer As String
    Public ErrorFunNumFlag As Boolean = False
    Public ledTag As Boolean
    '曲线定义结构
#Region "曲线自定义与记录事件"
    Structure Curve
        Public Points() As Point
    End Structure

    Enum _Curve_Type
        温度
        油压
        液位
    End Enum

    Enum _Curve_DefineName
        自定义电阻曲线
        自定义4_20mA
        自定义0_5V
    End Enum

    Structure _CurveDefine
        Public Curve_Type As _Curve_Type
        Public Curve_User As Boolean
        Public Curve_DefineName As _Curve_DefineName
        Public Curve_Index As Byte
        Public Curve_Name As String
        Public Curve_Caption As String
    End Structure

    Public CurveDefine As _CurveDefine

    '事件记数起始位
    Public Const EventAddr As UInt32 = 10000
    Public Const EventCount As UInt16 = 398

    Public DisCurve As Curve
    Public IFWriteContrPassword As Boolean
    Public ContrPassword As UInt16 = 318
    Public ModPassword As UInt16

    Structure _EventRecord
        Public EventType As String
        Public EventItem As String
        Public EventDate As String
        Public EventTime As String
    End Structure

    Public EventRecord() As _EventRecord
#End Region

    Public selectPic As Bitmap
    Public Font1 As Font
    Public Font2 As Font
    Public Font3 As Font
    Public Font4 As Font
    Public Font5 As Font

End Module
