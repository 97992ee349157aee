Imports SmartGen
Imports SmartGen.Common

''' <summary>
''' Accumulated run time, start count and energy, shown live from RealTimeData and written back to
''' the monitor registers.
''' </summary>
Public Class Frm_TimeAdjust
    ''' <summary>What the five boxes held when the page opened or at the last write.</summary>
    Private Held() As Long

    Private Sub Frm_TimeAdjust_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        ' Turns on monitor reads while the page is open; FormClosed turns them off again.
        ComCmd.ReadMonitorData = True
        ' The boxes start at the last values read; a write sends only the boxes edited since.
        EditConfig_1.CValue = Pair(Monitor.油机运行累计小时高位)
        EditConfig_2.CValue = RealTimeData(Monitor.油机运行累计分钟)
        EditConfig_3.CValue = RealTimeData(Monitor.油机运行累计秒种)
        EditConfig_4.CValue = Pair(Monitor.累计开机次数高位)
        EditConfig_5.CValue = Pair(Monitor.累计功率高位)
        ' The snapshot is taken after the boxes are filled, so a box left alone matches it and is
        ' skipped on write.
        Held = Boxes()
        ShowData()
        Timer1.Enabled = True
    End Sub

    Private Sub Frm_TimeAdjust_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Stops the refresh before monitor reads are turned off.
        Timer1.Enabled = False
        ComCmd.ReadMonitorData = False
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ShowData()
    End Sub

    ''' <summary>The 32-bit value of a high word and the low word after it.</summary>
    Private Function Pair(ByVal high As Monitor) As Long
        ' The Long conversion lets the shift reach 32 bits; a high word of 1 and a low word of 5
        ' give 65541. high + 1 is the next register.
        Return CLng(RealTimeData(high)) << 16 Or RealTimeData(high + 1)
    End Function

    Private Function Boxes() As Long()
        Return New Long() {EditConfig_1.CValue, EditConfig_2.CValue, EditConfig_3.CValue, EditConfig_4.CValue, EditConfig_5.CValue}
    End Function

    Friend Sub ShowData()
        ' Hours are a 32-bit pair; minutes and seconds are single registers shown as they are.
        ListView1.Items(0).SubItems(1).Text = Pair(Monitor.油机运行累计小时高位) & " h " & RealTimeData(Monitor.油机运行累计分钟) & " min " & RealTimeData(Monitor.油机运行累计秒种) & " s"
        ListView1.Items(1).SubItems(1).Text = Pair(Monitor.累计开机次数高位)
        ListView1.Items(2).SubItems(1).Text = Pair(Monitor.累计功率高位) & " kWh"
    End Sub

    ''' <summary>
    ''' The eight registers from 油机运行累计小时高位 (42): hours high and low, minutes, seconds,
    ''' starts high and low, energy high and low. The slots of a box not edited get &HFFFF, which
    ''' the cycle skips.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' box(i) names the box that each of the eight slots comes from; 70000 hours splits into 1
        ' and 4464.
        Dim v() As Long = Boxes(), box() As Integer = {0, 0, 1, 2, 3, 3, 4, 4}
        JZDataBuf = New Long() {v(0) >> 16, v(0) And &HFFFF, v(1), v(2), v(3) >> 16, v(3) And &HFFFF, v(4) >> 16, v(4) And &HFFFF}
        For i As Integer = 0 To JZDataBuf.Length - 1
            ' Both words of a pair come from one box, so they are sent or skipped together.
            If v(box(i)) = Held(box(i)) Then JZDataBuf(i) = &HFFFF
        Next
        ' The next write compares against what was just sent.
        Held = v
        ' JZDataBuf must be complete before the start address is handed to ComCmd.
        ComCmd.WriteJZData = Addr_Monitor + Monitor.油机运行累计小时高位
    End Sub

    Private Sub Linguister()
        Dim rows() As String
        If Language = _Language.SimpChinese Then
            rows = {"运行时间", "开机次数", "累计电能"}
            GroupBox1.Text = "累计数据"
            ColumnHeader1.Text = "名称"
            ColumnHeader2.Text = "当前值"
            EditConfig_1.CName = "运行小时"
            EditConfig_2.CName = "运行分钟"
            EditConfig_3.CName = "运行秒"
            EditConfig_4.CName = "开机次数"
            EditConfig_5.CName = "累计电能"
            Button1.Text = "写入"
        ElseIf Language = _Language.TradChinese Then
            rows = {"運行時間", "開機次數", "累計電能"}
            GroupBox1.Text = "累計數據"
            ColumnHeader1.Text = "名稱"
            ColumnHeader2.Text = "當前值"
            EditConfig_1.CName = "運行小時"
            EditConfig_2.CName = "運行分鐘"
            EditConfig_3.CName = "運行秒"
            EditConfig_4.CName = "開機次數"
            EditConfig_5.CName = "累計電能"
            Button1.Text = "寫入"
        Else
            rows = {"Run Time", "Starts", "Energy"}
            GroupBox1.Text = "Accumulation"
            ColumnHeader1.Text = "Item"
            ColumnHeader2.Text = "Present"
            EditConfig_1.CName = "Run Hours"
            EditConfig_2.CName = "Run Minutes"
            EditConfig_3.CName = "Run Seconds"
            EditConfig_4.CName = "Starts"
            EditConfig_5.CName = "Energy"
            Button1.Text = "Write"
        End If
        ' Rebuilds the three rows, each with an empty second cell that ShowData fills by index, so
        ' this must run before ShowData.
        ListView1.Items.Clear()
        For Each s As String In rows
            ListView1.Items.Add(s).SubItems.Add("")
        Next
    End Sub
End Class
