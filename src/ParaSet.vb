''' <summary>
''' Label tables shared by the pages, each group held in three arrays: _C for Simplified Chinese,
''' _TW for Traditional Chinese and _E for English. An entry's position is the code that is stored
''' or reported, so a combo filled from a group stores its selected index directly, as the Output
''' and curve pages do. The info_Text enum names positions in the info_Text arrays. In Temperature
''' and Oil, index 1 is the user-defined curve, the only one Frm_Tem_curve lets the user edit; the
''' other indexes pick preset columns. The three arrays of a group must keep the same length and
''' order.
''' </summary>
Module ParaSet
    Public Enum info_Text
        提示
        读取数据失败
        读取配置完成
        写入数据失败
        模块配置写入完成
        开停机事件
        停机报警事件
        打开文件失败
        保存文件失败
        通讯正常
        通讯失败
        正常
        警告
        停机
    End Enum
    Public info_Text_C() As String = {"提示", "读取数据失败", "读取配置完成", "写入数据失败", "模块配置写入完成", "开停机事件", "停机报警事件", "打开文件失败", "保存文件失败", "通讯正常", "通讯失败", "正常", "警告", "停机"}
    Public info_Text_TW() As String = {"提示", "讀取數據失敗", "讀取配置完成", "寫入數據失敗", "模塊配置寫入完成", "開停機事件", "停機報警事件", "打開文件失敗", "保存文件失敗", "通訊正常", "通訊失敗", "正常", "警告", "停機"}
    Public info_Text_E() As String = {"Information", "Read data failed", "Configuration read", "Write data failed", "Configuration written", "Start/Stop event", "Shutdown alarm", "Open file failed", "Save file failed", "Link OK", "Link failed", "Normal", "Warning", "Shutdown"}

    Public Input_C() As String = {"未使用", "用户定义", "紧急停机", "油压低报警停机", "远程开机", "温度高报警停机", "温度高散热停机"}
    Public Input_TW() As String = {"未使用", "用戶定義", "緊急停機", "油壓低報警停機", "遠程開機", "溫度高報警停機", "溫度高散熱停機"}
    Public Input_E() As String = {"Not Used", "User Defined", "Emergency Stop", "Low Oil Pressure Shutdown", "Remote Start", "High Temp. Shutdown", "High Temp. Cooling Stop"}

    Public Temperature_C() As String = {"未使用", "自定义电阻曲线", "预置曲线2", "预置曲线3", "预置曲线4", "预置曲线5", "预置曲线6", "预置曲线7", "预置曲线8", "预置曲线9", "预置曲线10", "预置曲线11", "预置曲线12"}
    Public Temperature_TW() As String = {"未使用", "自定義電阻曲線", "預置曲線2", "預置曲線3", "預置曲線4", "預置曲線5", "預置曲線6", "預置曲線7", "預置曲線8", "預置曲線9", "預置曲線10", "預置曲線11", "預置曲線12"}
    Public Temperature_E() As String = {"Not Used", "User-defined Res Curve", "Preset Curve 2", "Preset Curve 3", "Preset Curve 4", "Preset Curve 5", "Preset Curve 6", "Preset Curve 7", "Preset Curve 8", "Preset Curve 9", "Preset Curve 10", "Preset Curve 11", "Preset Curve 12"}

    Public Oil_C() As String = {"未使用", "自定义电阻曲线", "预置曲线2", "预置曲线3", "预置曲线4", "预置曲线5"}
    Public Oil_TW() As String = {"未使用", "自定義電阻曲線", "預置曲線2", "預置曲線3", "預置曲線4", "預置曲線5"}
    Public Oil_E() As String = {"Not Used", "User-defined Res Curve", "Preset Curve 2", "Preset Curve 3", "Preset Curve 4", "Preset Curve 5"}

    Public OverCurrentAction_C() As String = {"警告", "报警停机"}
    Public OverCurrentAction_TW() As String = {"警告", "報警停機"}
    Public OverCurrentAction_E() As String = {"Warning", "Shutdown"}

    Public StartEvent_C() As String = {"手动开机", "手动停机", "自动开机", "自动停机", "远程开机", "试机"}
    Public StartEvent_TW() As String = {"手動開機", "手動停機", "自動開機", "自動停機", "遠程開機", "試機"}
    Public StartEvent_E() As String = {"Manual Start", "Manual Stop", "Auto Start", "Auto Stop", "Remote Start", "Test Run"}

    Public EventShutDown_C() As String = {"紧急停机", "起动失败", "油压低停机", "温度高停机", "液位低停机", "过频停机", "欠频停机", "过压停机", "欠压停机", "发电过流停机", "输入口停机"}
    Public EventShutDown_TW() As String = {"緊急停機", "起動失敗", "油壓低停機", "溫度高停機", "液位低停機", "過頻停機", "欠頻停機", "過壓停機", "欠壓停機", "發電過流停機", "輸入口停機"}
    Public EventShutDown_E() As String = {"Emergency Stop", "Fail to Start", "Low Oil Pressure", "High Temperature", "Low Level", "Over Frequency", "Under Frequency", "Over Voltage", "Under Voltage", "Over Current", "Input Shutdown"}

    Public Output_C() As String = {"未使用", "公共报警", "公共警告", "公共停机", "预热输出", "发电合闸", "市电合闸", "怠速控制", "高速控制", "燃油泵控制", "系统在自动模式", "机组运行"}
    Public Output_TW() As String = {"未使用", "公共報警", "公共警告", "公共停機", "預熱輸出", "發電合閘", "市電合閘", "怠速控制", "高速控制", "燃油泵控制", "系統在自動模式", "機組運行"}
    Public Output_E() As String = {"Not Used", "Common Alarm", "Common Warning", "Common Shutdown", "Preheat", "Gen Close", "Mains Close", "Idle Control", "Speed Raise", "Fuel Pump", "Auto Mode", "Gen Running"}

    Public PowerOnMode_C() As String = {"停机模式", "手动模式", "自动模式"}
    Public PowerOnMode_TW() As String = {"停機模式", "手動模式", "自動模式"}
    Public PowerOnMode_E() As String = {"Stop Mode", "Manual Mode", "Auto Mode"}

    Public MainsDetect_C() As String = {"检测", "不检测"}
    Public MainsDetect_TW() As String = {"檢測", "不檢測"}
    Public MainsDetect_E() As String = {"Detect", "Not Detect"}

    Public ACSystem_C() As String = {"三相四线", "三相三线", "两相三线", "单相两线"}
    Public ACSystem_TW() As String = {"三相四線", "三相三線", "兩相三線", "單相兩線"}
    Public ACSystem_E() As String = {"3P4W", "3P3W", "2P3W", "1P2W"}

    Public StartSuccess_C() As String = {"发电频率", "油压", "发电频率+油压"}
    Public StartSuccess_TW() As String = {"發電頻率", "油壓", "發電頻率+油壓"}
    Public StartSuccess_E() As String = {"Gen Frequency", "Oil Pressure", "Gen Frequency + Oil Pressure"}

    Public GenStatus_C() As String = {"待机", "预热", "起动", "起动间隔", "安全运行", "开机怠速", "高速暖机", "正常运行", "高速散热", "停机怠速", "得电停机", "等待停稳", "停机失败"}
    Public GenStatus_TW() As String = {"待機", "預熱", "起動", "起動間隔", "安全運行", "開機怠速", "高速暖機", "正常運行", "高速散熱", "停機怠速", "得電停機", "等待停穩", "停機失敗"}
    Public GenStatus_E() As String = {"Standby", "Preheat", "Cranking", "Crank Rest", "Safety On", "Start Idle", "Warming Up", "Running", "Cooling", "Stop Idle", "ETS Stop", "Wait Stop", "Fail to Stop"}

    Public AutoStatus_C() As String = {"市电正常", "市电异常延时", "开机延时", "发电带载", "市电正常延时", "开关转换", "停机延时"}
    Public AutoStatus_TW() As String = {"市電正常", "市電異常延時", "開機延時", "發電帶載", "市電正常延時", "開關轉換", "停機延時"}
    Public AutoStatus_E() As String = {"Mains Normal", "Mains Abnormal Delay", "Start Delay", "Gen On Load", "Mains Normal Delay", "Transfer", "Stop Delay"}
End Module
