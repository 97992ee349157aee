Imports Microsoft.VisualBasic
Imports System

''' <summary>
''' Keeps one UInt16 default array per configuration block. SetInitvalue fills each array by enum
''' member, then wraps it in a BigConfig together with its start address and length.
''' </summary>
Module InitValue_MGC120

    ''' <summary>
    ''' The upper bound is 总数 - 1, so each array holds exactly 总数 elements; Config_1000.总数 = 71
    ''' gives indices 0 to 70.
    ''' </summary>
    Public InitValue_Config_1000(Config_1000.总数 - 1) As UInt16
    ''' <summary>
    ''' Sized by Config_1063.总数. SetInitvalue writes exactly twelve reserved members, 保留66 through
    ''' 保留77, and sets each of them to 0.
    ''' </summary>
    Public InitValue_Config_1063(Config_1063.总数 - 1) As UInt16
    ''' <summary>
    ''' Indexed by the Adjust enum rather than a Config_2000 enum, and later paired with
    ''' Addr_Adjust_2000 and the label "Config_2000". Keep these three in step if the block is
    ''' renamed or resized.
    ''' </summary>
    Public InitValue_Config_2000(Adjust.总数 - 1) As UInt16 '校调
    ''' <summary>
    ''' The 32 slots hold two eight-point curves, each stored as eight X values followed by eight Y
    ''' values. SetInitvalue assigns every one of the 32 slots.
    ''' </summary>
    Public InitValue_Config_1106(Config_1106.总数 - 1) As UInt16 '曲线参数

    ''' <summary>
    ''' Writes every default by enum member and builds the four BigConfig objects last. Calling it
    ''' again rewrites the same values and replaces each BigConfig field with a new instance, so any
    ''' code still holding an earlier instance keeps that one.
    ''' </summary>
    Public Sub SetInitvalue()
        ' Defaults are set by member name, so their order here does not matter. Config_1000.保留66
        ' is not set and keeps the UInt16 default of 0.
        InitValue_Config_1000(Config_1000.市电正常延时) = 10
        InitValue_Config_1000(Config_1000.市电异常延时) = 5
        ' The undervoltage default of 184 sits below the overvoltage default of 276 on the next
        ' line. Edit the two together so the lower threshold stays lower.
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
        ' The generator limits keep the same ordering: 264 on the overvoltage line exceeds 196 on
        ' the undervoltage line.
        InitValue_Config_1000(Config_1000.发电过压停机阈值) = 264
        InitValue_Config_1000(Config_1000.发电欠压停机阈值) = 196
        ' The high-level value that stops the pump (80) sits above the low-level value that drives
        ' it (25), which leaves a band between them.
        InitValue_Config_1000(Config_1000.液位高停止油泵工作) = 80
        InitValue_Config_1000(Config_1000.液位低燃油泵输出) = 25
        ' The frequency limits follow the same pattern, with 450 under and 570 over, and each has
        ' its own delay on the lines below.
        InitValue_Config_1000(Config_1000.欠频停机阈值) = 450
        InitValue_Config_1000(Config_1000.过频停机阈值) = 570
        InitValue_Config_1000(Config_1000.欠频停机延时) = 10
        InitValue_Config_1000(Config_1000.过频停机延时) = 2
        InitValue_Config_1000(Config_1000.水温过高停机值) = 98
        InitValue_Config_1000(Config_1000.液位过低警告值) = 50
        ' The battery high threshold (330) stays above the battery low threshold (80).
        InitValue_Config_1000(Config_1000.电池电压过高阈值) = 330
        InitValue_Config_1000(Config_1000.电池电压过低阈值) = 80
        InitValue_Config_1000(Config_1000.电流互感器变比) = 500
        ' This full-load current and the B-phase and C-phase entries further down all default to
        ' 500, the same as the transformer ratio on the line above.
        InitValue_Config_1000(Config_1000.满载电流) = 500
        InitValue_Config_1000(Config_1000.过流百分比) = 120
        InitValue_Config_1000(Config_1000.过流延时) = 60
        InitValue_Config_1000(Config_1000.过流动作) = 0
        InitValue_Config_1000(Config_1000.开关量输出口1设置) = 5
        InitValue_Config_1000(Config_1000.开关量输出口2设置) = 6
        InitValue_Config_1000(Config_1000.延时倍率) = 36
        InitValue_Config_1000(Config_1000.燃油时间) = 1
        ' The reserved slots 保留43 to 保留48 alternate between 0 and 20, and 保留49 and 保留50 are 0.
        ' They are written explicitly even where the value equals the array's initial zero.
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
        ' Reserved members can still carry nonzero defaults, as 保留55 does with 840.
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


        ' The array already starts at 0, so these assignments make the block's full span visible
        ' without changing any value.
        InitValue_Config_1063(Config_1063.保留66) = 0
        InitValue_Config_1063(Config_1063.保留67) = 0
        InitValue_Config_1063(Config_1063.保留68) = 0
        InitValue_Config_1063(Config_1063.保留69) = 0
        InitValue_Config_1063(Config_1063.保留70) = 0
        InitValue_Config_1063(Config_1063.保留71) = 0
        InitValue_Config_1063(Config_1063.保留72) = 0
        InitValue_Config_1063(Config_1063.保留73) = 0
        InitValue_Config_1063(Config_1063.保留74) = 0
        InitValue_Config_1063(Config_1063.保留75) = 0
        InitValue_Config_1063(Config_1063.保留76) = 0
        InitValue_Config_1063(Config_1063.保留77) = 0

        '校调小于1000的是电压电流
        InitValue_Config_2000(Adjust.UAB1系数) = 1000
        ' All fifteen voltage and current coefficients, UAB1 through IC, start at 1000.
        InitValue_Config_2000(Adjust.UBC1系数) = 1000
        InitValue_Config_2000(Adjust.UCA1系数) = 1000
        InitValue_Config_2000(Adjust.UAB2系数) = 1000
        InitValue_Config_2000(Adjust.UBC2系数) = 1000
        InitValue_Config_2000(Adjust.UCA2系数) = 1000
        InitValue_Config_2000(Adjust.UA1系数) = 1000
        InitValue_Config_2000(Adjust.UB1系数) = 1000
        InitValue_Config_2000(Adjust.UC1系数) = 1000
        InitValue_Config_2000(Adjust.UA2系数) = 1000
        InitValue_Config_2000(Adjust.UB2系数) = 1000
        InitValue_Config_2000(Adjust.UC2系数) = 1000
        InitValue_Config_2000(Adjust.IA系数) = 1000
        InitValue_Config_2000(Adjust.IB系数) = 1000
        InitValue_Config_2000(Adjust.IC系数) = 1000
        ' The resistive water-temperature and level coefficients start at 0, unlike the battery
        ' coefficient, which starts at 1000.
        InitValue_Config_2000(Adjust.水温电阻型系数) = 0
        InitValue_Config_2000(Adjust.保留94) = 0
        InitValue_Config_2000(Adjust.液位电阻型系数) = 0
        InitValue_Config_2000(Adjust.电池电压系数) = 1000
        InitValue_Config_2000(Adjust.保留97) = 0
        ' The power-factor coefficient is the only coefficient here that defaults to 600 instead
        ' of 1000.
        InitValue_Config_2000(Adjust.功率因数系数) = 600
        ' The controller model code, 10, is stored in the calibration block alongside the
        ' coefficients.
        InitValue_Config_2000(Adjust.控制器型号) = 10
        InitValue_Config_2000(Adjust.保留100) = 0
        InitValue_Config_2000(Adjust.保留101) = 0
        InitValue_Config_2000(Adjust.保留102) = 0
        InitValue_Config_2000(Adjust.保留103) = 0
        InitValue_Config_2000(Adjust.保留104) = 0
        InitValue_Config_2000(Adjust.保留105) = 0

        ' The water-temperature X values run from 100 to 156 (step 8), their Y values from 0 to
        ' 140 (step 20). X rises strictly across the eight points.
        InitValue_Config_1106(Config_1106.水温第1个点X) = 100
        InitValue_Config_1106(Config_1106.水温第2个点X) = 108
        InitValue_Config_1106(Config_1106.水温第3个点X) = 116
        InitValue_Config_1106(Config_1106.水温第4个点X) = 124
        InitValue_Config_1106(Config_1106.水温第5个点X) = 132
        InitValue_Config_1106(Config_1106.水温第6个点X) = 140
        InitValue_Config_1106(Config_1106.水温第7个点X) = 148
        InitValue_Config_1106(Config_1106.水温第8个点X) = 156
        ' Pairing X and Y by point number gives a straight line, because each step of 8 in X adds
        ' 20 in Y. For example, point 3 maps 116 to (116 − 100) / 8 × 20 = 40.
        InitValue_Config_1106(Config_1106.水温第1个点Y) = 0
        InitValue_Config_1106(Config_1106.水温第2个点Y) = 20
        InitValue_Config_1106(Config_1106.水温第3个点Y) = 40
        InitValue_Config_1106(Config_1106.水温第4个点Y) = 60
        InitValue_Config_1106(Config_1106.水温第5个点Y) = 80
        InitValue_Config_1106(Config_1106.水温第6个点Y) = 100
        InitValue_Config_1106(Config_1106.水温第7个点Y) = 120
        InitValue_Config_1106(Config_1106.水温第8个点Y) = 140
        ' Oil-pressure X values rise from 15 to 200. The Y values repeat 0 at the first two points
        ' and 1000 at the last two.
        InitValue_Config_1106(Config_1106.油压第1个点X) = 15
        ' The X gaps are uneven (9, 24, 40, 31, 30, 28, 23), so the slope varies between points.
        ' From point 3 to point 4, Y rises 200 over 40 in X; from point 7 to point 8, it stays at
        ' 1000.
        InitValue_Config_1106(Config_1106.油压第2个点X) = 24
        InitValue_Config_1106(Config_1106.油压第3个点X) = 48
        InitValue_Config_1106(Config_1106.油压第4个点X) = 88
        InitValue_Config_1106(Config_1106.油压第5个点X) = 119
        InitValue_Config_1106(Config_1106.油压第6个点X) = 149
        InitValue_Config_1106(Config_1106.油压第7个点X) = 177
        InitValue_Config_1106(Config_1106.油压第8个点X) = 200
        ' Y never falls from one point to the next, matching the rising X order, so keep both
        ' sequences ordered when editing a single point.
        InitValue_Config_1106(Config_1106.油压第1个点Y) = 0
        InitValue_Config_1106(Config_1106.油压第2个点Y) = 0
        InitValue_Config_1106(Config_1106.油压第3个点Y) = 200
        InitValue_Config_1106(Config_1106.油压第4个点Y) = 400
        InitValue_Config_1106(Config_1106.油压第5个点Y) = 600
        InitValue_Config_1106(Config_1106.油压第6个点Y) = 800
        InitValue_Config_1106(Config_1106.油压第7个点Y) = 1000
        InitValue_Config_1106(Config_1106.油压第8个点Y) = 1000


        ' These run only after all four arrays are filled, so each block receives complete
        ' defaults. Address plus 总数 gives each span: 1000 + 71, 1066 + 12, 1078 + 28, 1106 + 32.
        BigConfig_1000 = New BigConfig(InitValue_Config_1000, Addr_Config_1000, Config_1000.总数, "Config_1000")
        ' Each constructor call receives the filled array, its start address, its member count and
        ' a text label, so each block's length comes from its enum's 总数.
        BigConfig_1063 = New BigConfig(InitValue_Config_1063, Addr_Config_1063, Config_1063.总数, "Config_1063")
        ' The label "Config_2000" and the address Addr_Adjust_2000 describe the Adjust-indexed
        ' array; the span note above lists this start address as 1078.
        BigConfig_2000 = New BigConfig(InitValue_Config_2000, Addr_Adjust_2000, Adjust.总数, "Config_2000")
        BigConfig_1106 = New BigConfig(InitValue_Config_1106, Addr_Config_1106, Config_1106.总数, "Config_1106")
    End Sub


End Module
