Imports Microsoft.VisualBasic
Imports System

Module InitValue_MGC120

    ''' <summary>
    ''' The upper bound is 总数 - 1, so each array holds exactly 总数 elements; Config_1000.总数 = 71
    ''' gives indices 0 to 70.
    ''' </summary>
    Public InitValue_Config_1000(Config_1000.总数 - 1) As UInt16
    Public InitValue_Config_1063(Config_1063.总数 - 1) As UInt16
    Public InitValue_Config_2000(Adjust.总数 - 1) As UInt16 '校调
    Public InitValue_Config_1106(Config_1106.总数 - 1) As UInt16 '曲线参数

    Public Sub SetInitvalue()
        ' Config_1000 defaults are set by member name, so their order here does not matter. 保留66
        ' is not set and keeps the UInt16 default of 0.
        InitValue_Config_1000(Config_1000.市电正常延时) = 10
        InitValue_Config_1000(Config_1000.市电异常延时) = 5
        InitValue_Config_1000(Config_1000.市电欠压阈值) = 184
        InitValue_Config_1000(Config_1000.市电过压阈值) = 276
        InitValue_Config_1000(Config_1000.开关转换间隔) = 10
        InitValue_Config_1000(Config_1000.市电不检测选项) = 0
        InitValue_Config_1000(Config_1000.开机延时) = 1
        InitValue_Config_1000(Config_1000.停机延时) = 1
        InitValue_Config_1000(Config_1000.起动次数) = 3
        InitValue_Config_1000(Config_1000.预热时间) = 0
        InitValue_Config_1000(Config_1000.起动时间) = 8
        InitValue_Config_1000(Config_1000.起动间隔时间) = 10
        InitValue_Config_1000(Config_1000.安全运行时间) = 10
        InitValue_Config_1000(Config_1000.开机怠速时间) = 0
        InitValue_Config_1000(Config_1000.高速暖机时间) = 10
        InitValue_Config_1000(Config_1000.高速散热时间) = 10
        InitValue_Config_1000(Config_1000.停机怠速时间) = 0
        InitValue_Config_1000(Config_1000.得电停机时间) = 20
        InitValue_Config_1000(Config_1000.合闸时间) = 0
        InitValue_Config_1000(Config_1000.机组停稳时间) = 0
        InitValue_Config_1000(Config_1000.发电机极数) = 2
        InitValue_Config_1000(Config_1000.发电异常延时) = 100
        InitValue_Config_1000(Config_1000.发电过压停机阈值) = 264
        InitValue_Config_1000(Config_1000.发电欠压停机阈值) = 196
        InitValue_Config_1000(Config_1000.液位高停止油泵工作) = 80
        InitValue_Config_1000(Config_1000.液位低燃油泵输出) = 25
        InitValue_Config_1000(Config_1000.欠频停机阈值) = 450
        InitValue_Config_1000(Config_1000.过频停机阈值) = 570
        InitValue_Config_1000(Config_1000.欠频停机延时) = 10
        InitValue_Config_1000(Config_1000.过频停机延时) = 2
        InitValue_Config_1000(Config_1000.水温过高停机值) = 98
        InitValue_Config_1000(Config_1000.液位过低警告值) = 50
        InitValue_Config_1000(Config_1000.电池电压过高阈值) = 330
        InitValue_Config_1000(Config_1000.电池电压过低阈值) = 80
        InitValue_Config_1000(Config_1000.电流互感器变比) = 500
        InitValue_Config_1000(Config_1000.满载电流) = 500
        InitValue_Config_1000(Config_1000.过流百分比) = 120
        InitValue_Config_1000(Config_1000.过流延时) = 60
        InitValue_Config_1000(Config_1000.过流动作) = 0
        InitValue_Config_1000(Config_1000.开关量输出口1设置) = 5
        InitValue_Config_1000(Config_1000.开关量输出口2设置) = 6
        InitValue_Config_1000(Config_1000.延时倍率) = 36
        InitValue_Config_1000(Config_1000.燃油时间) = 1
        InitValue_Config_1000(Config_1000.保留43) = 0
        InitValue_Config_1000(Config_1000.保留44) = 20
        InitValue_Config_1000(Config_1000.保留45) = 0
        InitValue_Config_1000(Config_1000.保留46) = 20
        InitValue_Config_1000(Config_1000.保留47) = 0
        InitValue_Config_1000(Config_1000.保留48) = 20
        InitValue_Config_1000(Config_1000.保留49) = 0
        InitValue_Config_1000(Config_1000.保留50) = 0
        InitValue_Config_1000(Config_1000.上电模式选择) = 0
        InitValue_Config_1000(Config_1000.模块地址) = 1
        ' This matches ContrPassword in Define_MGC120; change both together.
        InitValue_Config_1000(Config_1000.口令) = 318
        InitValue_Config_1000(Config_1000.起动成功条件) = 2
        InitValue_Config_1000(Config_1000.保留55) = 840
        InitValue_Config_1000(Config_1000.起动成功时发电频率) = 140
        InitValue_Config_1000(Config_1000.保留57) = 0
        InitValue_Config_1000(Config_1000.保留58) = 0
        InitValue_Config_1000(Config_1000.交流制式) = 0
        InitValue_Config_1000(Config_1000.水温类型) = 8
        InitValue_Config_1000(Config_1000.保留61) = 0
        InitValue_Config_1000(Config_1000.液位类型) = 3
        InitValue_Config_1000(Config_1000.分相过流使能) = 0
        InitValue_Config_1000(Config_1000.满载B相电流) = 500
        InitValue_Config_1000(Config_1000.满载C相电流) = 500
        InitValue_Config_1000(Config_1000.额定有功) = 2760
        InitValue_Config_1000(Config_1000.输入口1设置) = 4
        InitValue_Config_1000(Config_1000.输入口1延时) = 20
        InitValue_Config_1000(Config_1000.低功耗延时) = 0


        ' From here on defaults are set by numeric index, so reordering Config_1063, Adjust or
        ' Config_1106 silently moves each value onto another setting.
        InitValue_Config_1063(0) = 0
        InitValue_Config_1063(1) = 0
        InitValue_Config_1063(2) = 0
        InitValue_Config_1063(3) = 0
        InitValue_Config_1063(4) = 0
        InitValue_Config_1063(5) = 0
        InitValue_Config_1063(6) = 0
        InitValue_Config_1063(7) = 0
        InitValue_Config_1063(8) = 0
        InitValue_Config_1063(9) = 0
        InitValue_Config_1063(10) = 0
        InitValue_Config_1063(11) = 0

        '校调小于1000的是电压电流
        InitValue_Config_2000(0) = 1000
        InitValue_Config_2000(1) = 1000
        InitValue_Config_2000(2) = 1000
        InitValue_Config_2000(3) = 1000
        InitValue_Config_2000(4) = 1000
        InitValue_Config_2000(5) = 1000
        InitValue_Config_2000(6) = 1000
        InitValue_Config_2000(7) = 1000
        InitValue_Config_2000(8) = 1000
        InitValue_Config_2000(9) = 1000
        InitValue_Config_2000(10) = 1000
        InitValue_Config_2000(11) = 1000
        InitValue_Config_2000(12) = 1000
        InitValue_Config_2000(13) = 1000
        InitValue_Config_2000(14) = 1000
        ' Index 15 is 水温电阻型系数 and 17 is 液位电阻型系数. Index 18 is 电池电压系数, 20 is 功率因数系数 and 21 is 控制器型号.
        InitValue_Config_2000(15) = 0
        InitValue_Config_2000(16) = 0
        InitValue_Config_2000(17) = 0
        InitValue_Config_2000(18) = 1000
        InitValue_Config_2000(19) = 0
        InitValue_Config_2000(20) = 600
        InitValue_Config_2000(21) = 10
        InitValue_Config_2000(22) = 0
        InitValue_Config_2000(23) = 0
        InitValue_Config_2000(24) = 0
        InitValue_Config_2000(25) = 0
        InitValue_Config_2000(26) = 0
        InitValue_Config_2000(27) = 0

        ' Indices 0 to 7 are the water-temperature X values (100 to 156, step 8) and 8 to 15 are
        ' their Y values (0 to 140, step 20). X rises strictly across the eight points.
        InitValue_Config_1106(0) = 100
        InitValue_Config_1106(1) = 108
        InitValue_Config_1106(2) = 116
        InitValue_Config_1106(3) = 124
        InitValue_Config_1106(4) = 132
        InitValue_Config_1106(5) = 140
        InitValue_Config_1106(6) = 148
        InitValue_Config_1106(7) = 156
        InitValue_Config_1106(8) = 0
        InitValue_Config_1106(9) = 20
        InitValue_Config_1106(10) = 40
        InitValue_Config_1106(11) = 60
        InitValue_Config_1106(12) = 80
        InitValue_Config_1106(13) = 100
        InitValue_Config_1106(14) = 120
        InitValue_Config_1106(15) = 140
        ' Oil-pressure X values rise from 15 to 200. The Y values repeat 0 at the first two points
        ' and 1000 at the last two.
        InitValue_Config_1106(16) = 15
        InitValue_Config_1106(17) = 24
        InitValue_Config_1106(18) = 48
        InitValue_Config_1106(19) = 88
        InitValue_Config_1106(20) = 119
        InitValue_Config_1106(21) = 149
        InitValue_Config_1106(22) = 177
        InitValue_Config_1106(23) = 200
        InitValue_Config_1106(24) = 0
        InitValue_Config_1106(25) = 0
        InitValue_Config_1106(26) = 200
        InitValue_Config_1106(27) = 400
        InitValue_Config_1106(28) = 600
        InitValue_Config_1106(29) = 800
        InitValue_Config_1106(30) = 1000
        InitValue_Config_1106(31) = 1000


        ' These run only after all four arrays are filled, so each block receives complete
        ' defaults. Address plus 总数 gives each span: 1000 + 71, 1066 + 12, 1078 + 28, 1106 + 32.
        BigConfig_1000 = New BigConfig(InitValue_Config_1000, Addr_Config_1000, Config_1000.总数, "Config_1000")
        BigConfig_1063 = New BigConfig(InitValue_Config_1063, Addr_Config_1063, Config_1063.总数, "Config_1063")
        BigConfig_2000 = New BigConfig(InitValue_Config_2000, Addr_Adjust_2000, Adjust.总数, "Config_2000")
        BigConfig_1106 = New BigConfig(InitValue_Config_1106, Addr_Config_1106, Config_1106.总数, "Config_1106")
    End Sub


End Module
