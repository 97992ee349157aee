' Names the device's register map. Each enum lists fields in order, so a member's value is its
' offset within a block, and a paired Addr_ value gives the block's start address. A field's
' absolute address is start plus offset. Where an enum has a 总数 member, it comes last and so
' equals the field count, which suits sizing read buffers. The blocks cover module information,
' live measurements, status groups, operating commands, general settings, calibration coefficients
' and two sensor curves.
Imports Microsoft.VisualBasic
Imports System

Module Enum_MGC120
#Region "ModuleInfo_04功能码参数PLC地址"
    ''' <summary>
    ''' 16 fields: ten name words, five version words and one model word, so 总数 = 16.
    ''' </summary>
    Public Enum ModuleInfo_Fun04
        模块名称1
        模块名称2
        模块名称3
        模块名称4
        模块名称5
        模块名称6
        模块名称7
        模块名称8
        模块名称9
        模块名称10
        版本号1
        版本号2
        版本号3
        版本号4
        版本号5
        模块型号
        总数
    End Enum
    ''' <summary>
    ''' Declared Const, unlike the other Addr_ fields, so it cannot be changed at run time.
    ''' </summary>
    Public Const Addr_ModuleInfo_Fun04 As UInt32 = 0
#End Region

#Region "读Monitor信息Monitor功能码参数PLC地址"
    ''' <summary>
    ''' Offsets run from 0 to 57 and 总数 is 58. The 保留 entries hold later fields in place: 转速 stays
    ''' at 23 because 保留21 and 保留22 occupy 21 and 22.
    ''' </summary>
    Public Enum Monitor
        市电UA
        市电UB
        市电UC
        市电UAB
        市电UBC
        市电UCA
        市电频率
        发电UA
        发电UB
        发电UC
        发电UAB
        发电UBC
        发电UCA
        发电频率
        电流IA
        电流IB
        电流IC
        传感器1转换值
        传感器1电阻值
        传感器2转换值
        传感器2电阻值
        保留21
        保留22
        转速
        电池电压
        保留25
        有功功率
        无功功率
        保留28
        负载百分比
        功率因数
        保留31
        保留32
        保留33
        发电机状态
        发电机状态延时
        自动运行状态
        自动运行状态延时
        保留38
        保留39
        市电状态
        市电状态延时
        油机运行累计小时高位
        油机运行累计小时低位
        油机运行累计分钟
        油机运行累计秒种
        累计开机次数高位
        累计开机次数低位
        累计功率高位
        累计功率低位
        软件版本
        硬件版本
        发布年
        发布月
        发布日
        模块类型
        保留56
        保留57
        总数
    End Enum
    ''' <summary>
    ''' A variable rather than a Const, so other code may move the block; at the default 0, 电池电压
    ''' sits at address 24.
    ''' </summary>
    Public Addr_Monitor As UInt16 = 0
#End Region

#Region "监控参数PLC地址"
    ''' <summary>
    ''' Ten status groups, each expanded below as its own enum of eight members, the same count as
    ''' the bits in one byte.
    ''' </summary>
    Public Enum JianKong
        JianKong1
        JianKong2
        JianKong3
        JianKong4
        JianKong5
        JianKong6
        JianKong7
        JianKong8
        JianKong9
        JianKong10
        总数
    End Enum
    Public Addr_JianKong As UInt16 = 0
    '公共报警
    Public Enum JianKong1
        公共报警
        公共警告报警
        公共停机报警
        电池欠压警告
        电池过压警告
        燃油液位低警告
        市电带负载
        发电带负载
        总数
    End Enum
    '报警停机
    Public Enum JianKong2
        保留
        保留2
        发电过流停机
        输入口停机
        过频报警停机
        欠频报警停机
        过压报警停机
        欠压报警停机
        总数
    End Enum
    '故障保护
    Public Enum JianKong3
        保留2
        起动失败
        油压低报警停机输入
        油压低报警停机
        温度高报警停机输入
        温度高报警停机
        温度高时散热停机输入
        液位低报警停机
        总数
    End Enum
    '紧急停机
    Public Enum JianKong4
        紧急报警停机
        保留
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        总数
    End Enum
    '停机警告
    Public Enum JianKong5
        停机失败警告
        发电过流警告
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        总数
    End Enum
    '系统状态
    Public Enum JianKong6
        系统在手动模式
        系统在自动模式
        系统在停机模式
        系统在试机模式
        保留2
        保留3
        保留4
        机组运行
        总数
    End Enum
    '输入状态
    Public Enum JianKong7
        保留
        保留6
        油压开关量输入口状态
        紧急停机输入口状态
        远程开机开关量输入口状态
        保留2
        保留3
        保留4
        总数
    End Enum
    '输出控制
    Public Enum JianKong8
        起动继电器输出
        燃油继电器输出
        保留
        可编程输出口1
        可编程输出口2
        保留2
        保留3
        保留4
        总数
    End Enum
    '市电状态
    Public Enum JianKong9
        市电故障
        市电正常
        市电过压
        市电欠压
        无市电
        市电缺相
        保留2
        保留3
        总数
    End Enum
    '发电状态
    Public Enum JianKong10
        发电正常
        发电过压
        发电欠压
        发电过频
        发电欠频
        发电过流
        保留4
        保留5
        总数
    End Enum
#End Region

#Region "操作模式"
    ''' <summary>
    ''' Seven commands numbered 0 to 6 with no 总数 member, so 开机 is 0 and 试机 is 3.
    ''' </summary>
    Public Enum Fun_05
        开机
        停机
        自动
        试机
        保留04
        保留05
        保留06
    End Enum
#End Region

#Region "一般参数设置"

    ''' <summary>
    ''' 71 fields at offsets 0 to 70 from address 1000. For example, 模块地址 is offset 52, address
    ''' 1052, and 额定有功 is offset 70, address 1070.
    ''' </summary>
    Public Enum Config_1000
        市电正常延时
        市电异常延时
        市电欠压阈值
        市电过压阈值
        开关转换间隔
        市电不检测选项
        开机延时
        停机延时
        起动次数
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
        合闸时间
        发电机极数
        发电异常延时
        发电过压停机阈值
        发电欠压停机阈值
        液位高停止油泵工作
        液位低燃油泵输出
        欠频停机阈值
        过频停机阈值
        欠频停机延时
        过频停机延时
        水温过高停机值
        液位过低警告值
        电池电压过高阈值
        电池电压过低阈值
        电流互感器变比
        满载电流
        过流百分比
        过流延时
        过流动作
        开关量输出口1设置
        开关量输出口2设置
        延时倍率
        燃油时间
        保留43
        保留44
        保留45
        保留46
        保留47
        保留48
        保留49
        保留50
        上电模式选择
        模块地址
        口令
        起动成功条件
        保留55
        起动成功时发电频率
        保留57
        保留58
        交流制式
        水温类型
        保留61
        液位类型
        输入口1设置
        输入口1延时
        低功耗延时
        保留66
        分相过流使能
        满载B相电流
        满载C相电流
        额定有功
        总数
    End Enum
    Public Addr_Config_1000 As UInt16 = 1000

    ''' <summary>
    ''' Holds a single block, Config_1000 = 0, so 总数 = 1. The BigConfig_* variables in the
    ''' definitions module are of this type.
    ''' </summary>
    Public Enum BigConfig
        Config_1000
        总数
    End Enum


    Public Enum Config_1063
        保留66
        保留67
        保留68
        保留69
        保留70
        保留71
        保留72
        保留73
        保留74
        保留75
        保留76
        保留77
        总数
    End Enum
    ''' <summary>
    ''' Twelve fields starting at 1066 end at 1077, so the next block begins at 1078.
    ''' </summary>
    Public Addr_Config_1063 As UInt16 = 1066
#End Region

#Region "校调2000"

    ''' <summary>
    ''' 28 fields: voltage and current coefficients at offsets 0 to 14, then sensor, battery and
    ''' power-factor coefficients, the model word and reserved words. Since 1078 + 28 = 1106, the
    ''' block ends just where the curve block starts.
    ''' </summary>
    Public Enum Adjust
        UAB1系数
        UBC1系数
        UCA1系数
        UAB2系数
        UBC2系数
        UCA2系数
        UA1系数
        UB1系数
        UC1系数
        UA2系数
        UB2系数
        UC2系数
        IA系数
        IB系数
        IC系数
        水温电阻型系数
        保留94
        液位电阻型系数
        电池电压系数
        保留97
        功率因数系数
        控制器型号
        保留100
        保留101
        保留102
        保留103
        保留104
        保留105
        总数
    End Enum
    Public Addr_Adjust_2000 As UInt16 = 1078
#End Region

#Region "曲线配置参数PLC地址"
    ''' <summary>
    ''' Two curves of eight points each: temperature X at offsets 0 to 7 and Y at 8 to 15, oil
    ''' pressure X at 16 to 23 and Y at 24 to 31. For example, 油压第3个点Y is offset 26, so it sits at
    ''' address 1106 + 26 = 1132.
    ''' </summary>
    Public Enum Config_1106
        水温第1个点X
        水温第2个点X
        水温第3个点X
        水温第4个点X
        水温第5个点X
        水温第6个点X
        水温第7个点X
        水温第8个点X
        水温第1个点Y
        水温第2个点Y
        水温第3个点Y
        水温第4个点Y
        水温第5个点Y
        水温第6个点Y
        水温第7个点Y
        水温第8个点Y
        油压第1个点X
        油压第2个点X
        油压第3个点X
        油压第4个点X
        油压第5个点X
        油压第6个点X
        油压第7个点X
        油压第8个点X
        油压第1个点Y
        油压第2个点Y
        油压第3个点Y
        油压第4个点Y
        油压第5个点Y
        油压第6个点Y
        油压第7个点Y
        油压第8个点Y
        总数
    End Enum
    Public Addr_Config_1106 As UInt16 = 1106
#End Region

End Module
