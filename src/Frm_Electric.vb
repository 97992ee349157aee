Imports SmartGen
Imports SmartGen.Common

''' <summary>
''' Live electrical readings: a fixed 14-row table of mains and generator values, refreshed from
''' RealTimeData on each tick while monitor reads are requested. Linguister builds the rows and
''' ShowData fills them by row number, so both must keep the same order. Closing stops the timer and
''' drops the monitor request.
''' </summary>
Public Class Frm_Electric

    Private Sub Frm_Electric_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Linguister runs before the first ShowData because ShowData writes into rows that
        ' Linguister creates.
        Linguister()
        ComCmd.ReadMonitorData = True
        ShowData()
        Timer1.Enabled = True
    End Sub

    Private Sub Frm_Electric_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Enabled = False
        ComCmd.ReadMonitorData = False
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ShowData()
    End Sub

    ''' <summary>
    ''' Rows 0 to 5 are the voltages and row 6 the frequency (tenths of Hz) of mains and generator;
    ''' rows 7 on are generator only. Power is in tenths, the power factor in hundredths.
    ''' </summary>
    Friend Sub ShowData()
        Dim d() As UShort = RealTimeData
        For i As Integer = 0 To 5
            ' The six voltages lie next to each other from 市电UA and from 发电UA, in the UA, UB, UC,
            ' UAB, UBC, UCA order of rows 0 to 5.
            SetRow(i, GetMonitorValue(d(Monitor.市电UA + i)), GetMonitorValue(d(Monitor.发电UA + i)))
        Next
        ' Frequency is divided by 10: a raw 500 shows as 50.0.
        SetRow(6, Format(d(Monitor.市电频率) / 10, "0.0"), Format(d(Monitor.发电频率) / 10, "0.0"))
        For i As Integer = 0 To 2
            ' Mains has no current, power or load readings, so those rows leave the mains column
            ' blank.
            SetRow(7 + i, "", GetMonitorValue(d(Monitor.电流IA + i)))
        Next
        SetRow(10, "", Format(d(Monitor.有功功率) / 10, "0.0"))
        SetRow(11, "", Format(d(Monitor.无功功率) / 10, "0.0"))
        ' The power factor is divided by 100: a raw 85 shows as 0.85.
        SetRow(12, "", Format(d(Monitor.功率因数) / 100, "0.00"))
        SetRow(13, "", GetMonitorValue(d(Monitor.负载百分比)))
    End Sub

    Private Sub SetRow(ByVal row As Integer, ByVal mains As String, ByVal gen As String)
        ListView1.Items(row).SubItems(1).Text = mains
        ListView1.Items(row).SubItems(2).Text = gen
    End Sub

    Private Sub Linguister()
        Dim t() As String
        If Language = _Language.SimpChinese Then
            t = {"频率 (Hz)", "有功功率 (kW)", "无功功率 (kvar)", "功率因数", "负载百分比 (%)"}
            GroupBox1.Text = "电量显示"
            ColumnHeader1.Text = "名称"
            ColumnHeader2.Text = "市电"
            ColumnHeader3.Text = "发电"
        ElseIf Language = _Language.TradChinese Then
            t = {"頻率 (Hz)", "有功功率 (kW)", "無功功率 (kvar)", "功率因數", "負載百分比 (%)"}
            GroupBox1.Text = "電量顯示"
            ColumnHeader1.Text = "名稱"
            ColumnHeader2.Text = "市電"
            ColumnHeader3.Text = "發電"
        Else
            t = {"Frequency (Hz)", "Active Power (kW)", "Reactive Power (kvar)", "Power Factor", "Load (%)"}
            GroupBox1.Text = "Electricity Display"
            ColumnHeader1.Text = "Item"
            ColumnHeader2.Text = "Mains"
            ColumnHeader3.Text = "Generator"
        End If
        ListView1.Items.Clear()
        ' t supplies only the translated names; the phase labels are the same in every language.
        For Each s As String In {"UA (V)", "UB (V)", "UC (V)", "UAB (V)", "UBC (V)", "UCA (V)", t(0), "IA (A)", "IB (A)", "IC (A)", t(1), t(2), t(3), t(4)}
            ListView1.Items.Add(s).SubItems.AddRange({"", ""})
        Next
    End Sub
End Class
