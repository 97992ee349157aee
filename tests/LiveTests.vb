Imports Xunit
Imports MGC120
Imports SmartGen
Imports System.Windows.Forms

<Collection("App")>
Public Class LiveTests
    Implements IDisposable
    ''' <summary>
    ''' The language is captured when xUnit builds the instance; Dispose, which runs after each
    ''' test, restores it and clears ComCmd.
    ''' </summary>
    Private ReadOnly Lang As Common._Language = Common.Language

    Public Sub Dispose() Implements IDisposable.Dispose
        ComCmd = Nothing
        Common.Language = Lang
    End Sub

    Private Shared Function Page(Of T As Form)(ByVal key As String) As T
        Dim f As Form = Nothing
        ' Opening the page inside Answering closes any dialog or message box it opens while
        ' loading, which would otherwise block the test.
        Answering(Sub() f = OpenPage(key))
        Return DirectCast(f, T)
    End Function

    <Fact>
    Public Sub MonitorAndElectricPagesShowTheControllerValues()
        Dim dev As ModbusDevice = StandIn()
        Dim p As Frm_Monitor = Page(Of Frm_Monitor)("GenStatus")
        Assert.True(ComCmd.ReadMonitorData)
        dev.Holding(Monitor.转速) = 1500
        dev.Holding(Monitor.电池电压) = 245
        dev.Holding(Monitor.传感器1转换值) = 25
        dev.Holding(Monitor.传感器2转换值) = 32769
        dev.Holding(Monitor.发电机状态) = 7
        dev.Holding(Monitor.自动运行状态) = 3
        dev.Coils(JianKong1.公共停机报警) = True
        ' JianKong6 members count within the sixth group of eight coils, so 40 is added; the list
        ' has 48 items, six times eight.
        dev.Coils(5 * 8 + JianKong6.系统在自动模式) = True
        Cycle()
        Common.Language = Common._Language.English
        p.ShowData()
        Dim shown = From it As ListViewItem In p.ListView1.Items Select it.SubItems(1).Text
        ' Traced: 1500 stays whole, 245 is shown in tenths, 25 °C gives 25 × 9 / 5 + 32 = 77 °F,
        ' and 32769 shows as "OFF".
        Assert.Equal({"1500 r/min", "24.5 V", "25°C , 77°F", "OFF", "Running", "Gen On Load"}, shown)
        Assert.Equal({"公共停机报警", "系统在自动模式"}, p.CheckedListBox1.CheckedItems.Cast(Of String))
        Assert.Equal(48, p.CheckedListBox1.Items.Count)

        Dim el As Frm_Electric = Page(Of Frm_Electric)("Electricity Display")
        ' The closed page clears the flag before the new page sets it.
        Assert.True(ComCmd.ReadMonitorData)
        dev.Holding(Monitor.发电UBC) = 401
        dev.Holding(Monitor.发电频率) = 501
        dev.Holding(Monitor.有功功率) = 1234
        dev.Holding(Monitor.功率因数) = 85
        Cycle()
        el.ShowData()
        Dim gen = From it As ListViewItem In el.ListView1.Items Select it.SubItems(2).Text
        ' Items 4, 6, 10 and 12 of the third column show 401 as is, 501 and 1234 in tenths, and 85
        ' in hundredths.
        Assert.Equal({"401", "50.1", "123.4", "0.85"}, {gen(4), gen(6), gen(10), gen(12)})
    End Sub

    <Fact>
    Public Sub RemoteButtonWritesItsCoilOnce()
        Dim dev As ModbusDevice = StandIn()
        Dim p As Frm_Monitor = Page(Of Frm_Monitor)("GenStatus")
        Cycle()
        ' The click only queues Fun_05.自动 + 1; the next cycle must write just that coil and then
        ' reset the request to 0.
        p.Button3.PerformClick()
        Assert.Equal(Fun_05.自动 + 1, ComCmd.RemoteControl)
        Cycle()
        Assert.True(dev.Coils(Fun_05.自动))
        Assert.False(dev.Coils(Fun_05.开机) Or dev.Coils(Fun_05.停机) Or dev.Coils(Fun_05.试机))
        Assert.Equal(0, ComCmd.RemoteControl)
    End Sub

    <Fact>
    Public Sub AccumulationAndCalibrationWritesReachTheRegisters()
        Dim dev As ModbusDevice = StandIn()
        dev.Holding(1053) = 318
        Dim before() As UShort = {1, 5, 56, 7, 0, 5, 1, 23456}
        ' The eight registers from 油机运行累计小时高位 (address 42, as the Skip below shows) are hours as a
        ' high/low pair, minutes, seconds, starts as a pair, and one more pair.
        before.CopyTo(dev.Holding, Monitor.油机运行累计小时高位)
        ' Opened before any monitor read: the boxes hold 0, and only the edited box is written.
        Dim t As Frm_TimeAdjust = Page(Of Frm_TimeAdjust)("TimeAdjust")
        t.EditConfig_4.CValue = 413
        t.Button1.PerformClick()
        Cycle()
        t.ShowData()
        ' Hours are read from the device: 1 × 65536 + 5 = 65541, with 56 min and 7 s, while the
        ' starts box shows the written 413.
        Assert.Equal({"65541 h 56 min 7 s", "413"}, {t.ListView1.Items(0).SubItems(1).Text, t.ListView1.Items(1).SubItems(1).Text})
        ' A later write leaves the starts written before alone.
        dev.Holding(Monitor.累计开机次数低位) = 414
        t.EditConfig_1.CValue = 70000
        t.EditConfig_5.CValue = 131073
        t.Button1.PerformClick()
        Cycle()
        ' 70000 is written as 1 and 4464 (65536 + 4464) and 131073 as 2 and 1; starts keep the
        ' device's 414 because that box was not edited again.
        Assert.Equal(New UShort() {1, 4464, 56, 7, 0, 414, 2, 1}, dev.Holding.Skip(42).Take(8))

        dev.Holding(Addr_Adjust_2000 + Adjust.IB系数) = 777
        dev.Holding(Addr_Adjust_2000 + Adjust.保留94) = 55
        Dim c As Frm_Calibrate_VoltCurrent = Page(Of Frm_Calibrate_VoltCurrent)("DataAdjust")
        Assert.True(ComCmd.ReadJZData)
        Cycle()
        c.ShowData()
        ' Rows 0 to 15 are Adjust members 0 to 15.
        Assert.Equal(777, CInt(c.DataGridView1.Rows(Adjust.IB系数).Cells(1).Value))
        ' Row UAB1系数 gets 1234, which lands on Addr_Adjust_2000 itself, and IC系数 gets the
        ' non-number "x".
        c.DataGridView1.Rows(Adjust.UAB1系数).Cells(2).Value = "1234"
        c.DataGridView1.Rows(Adjust.IC系数).Cells(2).Value = "x"
        c.Button1.PerformClick()
        Assert.Equal(Addr_Adjust_2000, ComCmd.WriteJZData)
        Cycle()
        Assert.Equal(1234, CInt(dev.Holding(Addr_Adjust_2000)))
        ' The registers from IB系数 on must still hold 777, 0, 0 and 55, and WriteJZData must be
        ' back at 0 once the write is done.
        Assert.Equal(New UShort() {777, 0, 0, 55}, dev.Holding.Skip(Addr_Adjust_2000 + Adjust.IB系数).Take(4))
        Assert.Equal(0, ComCmd.WriteJZData)
        Page(Of Form)("Module")
        Assert.False(ComCmd.ReadJZData Or ComCmd.ReadMonitorData)
    End Sub

    Private Shared Sub Record(ByVal dev As ModbusDevice, ByVal slot As Integer, ParamArray w() As Integer)
        For k As Integer = 0 To 3
            ' Slot s takes four registers from 10002 + 4s; 10000 holds the record count, and 10001
            ' holds what the comment below calls lastpos.
            dev.Holding(10002 + slot * 4 + k) = w(k)
        Next
    End Sub

    <Fact>
    Public Sub EventLogIsDecodedNewestFirstAndCleared()
        Dim dev As ModbusDevice = StandIn()
        Common.Language = Common._Language.English
        dev.Holding(10000) = 2
        Record(dev, 0, &H2, &H1803, &H506, &H708)
        Record(dev, 1, &H101, &H180C, &H1F17, &H3B00)
        ' Slot 1 is the newer of the two and comes first; its date and time bytes &H180C, &H1F17,
        ' &H3B00 give 24, 12, 31, 23, 59, 0, which read as 2024-12-31 23:59:00.
        Assert.True(ReadEventlog())
        Assert.Equal(2, EventRecord.Length)
        Dim r As _EventRecord = EventRecord(0)
        Assert.Equal({"Shutdown alarm", "Emergency Stop", "2024-12-31", "23:59:00"}, {r.EventType, r.EventItem, r.EventDate, r.EventTime})
        r = EventRecord(1)
        Assert.Equal({"Start/Stop event", "Auto Start", "2024-03-05", "06:07:08"}, {r.EventType, r.EventItem, r.EventDate, r.EventTime})

        ' A full log: the newest record sits just before lastpos, each part is reversed by itself.
        dev.Holding(10000) = 99
        dev.Holding(10001) = 10
        For s As Integer = 0 To 98
            Record(dev, s, 0, 0, 0, s)
        Next
        Assert.True(ReadEventlog())
        ' With lastpos 10, slots 9 down to 0 come first, then 98 down to 10; the seconds byte is
        ' printed as its decimal value, hence "00:00:98".
        Assert.Equal({"00:00:09", "00:00:00", "00:00:98", "00:00:10"}, {EventRecord(0).EventTime, EventRecord(9).EventTime, EventRecord(10).EventTime, EventRecord(98).EventTime})

        Assert.True(ClearEvent())
        Assert.Equal(0, dev.Holding(10000) + dev.Holding(10001))
        Assert.True(ReadEventlog())
        Assert.Empty(EventRecord)
    End Sub

    <Fact>
    Public Sub DisplayHelpersGiveTheDocumentedTexts()
        Assert.Equal({"1h 2min 5s", "1d 1h 0min 0s", "2min ", "59s"}, {DisTime(3725), DisTime(90000), DisTime(60, 2), DisTime(59)})
        Dim start = Function(n As Integer, sel As Boolean) CInt(SetStartValue(n, sel))
        Assert.Equal({2, 5, 4, 1}, {start(0, True), start(3, True), start(6, True), start(1, True)})
        ' False maps back what True gives for 0, 3 and 6; 1 gives 1 one way but 0 back, and 7
        ' passes through unchanged.
        Assert.Equal({0, 3, 6, 0, 7}, {start(2, False), start(5, False), start(4, False), start(1, False), start(7, False)})
        Assert.Equal({"++++", "", "OFF", "---", "===", "1500"}, {GetMonitorValue(32767), GetMonitorValue(32768), GetMonitorValue(32769), GetMonitorValue(32770), GetMonitorValue(32771), GetMonitorValue(1500)})
        ' 65528 is -8 as a signed 16-bit value, and -8 °C = 17.6 °F is shown rounded to 18.
        Assert.Equal({"25°C , 77°F", "-8°C , 18°F", "25 °C", "-8 °C", "++++°C , ++++°F", "---"}, {GetTempValue(25), GetTempValue(65528), GetTempValue(25, 1), GetTempValue(65528, 1), GetTempValue(32767), GetTempValue(32770)})
        Assert.Equal({"250kPa , 2.50 Bar , 36.25 Psi", "250 kPa", "OFF"}, {GetPressValue(250), GetPressValue(250, 1), GetPressValue(32769)})
        Assert.Equal({"50 %", "++++ %", ""}, {GetLevelValue(50), GetLevelValue(32767), GetLevelValue(32768)})
    End Sub
End Class
