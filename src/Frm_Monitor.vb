Imports SmartGen
Imports SmartGen.Common

''' <summary>
''' Live monitor page: it shows six engine and generator readings and a read-only checked list of
''' status bits taken from RealTimeByteData. On load it builds the list from ten status enums,
''' skipping reserved bits, and records each item's bit in Bits; each tick then rechecks the items.
''' The four buttons queue one remote command in ComCmd.RemoteControl for the cycle to send. Monitor
''' reads stay requested while the page is open.
''' </summary>
Public Class Frm_Monitor
    ''' <summary>Byte * 8 + bit of each item of CheckedListBox1.</summary>
    Private ReadOnly Bits As New List(Of Integer)
    ''' <summary>
    ''' Showing is true only while ShowData sets the boxes, so ItemCheck lets those changes through
    ''' and reverts the user's.
    ''' </summary>
    Private Showing As Boolean

    Private Sub Frm_Monitor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' There are ten enums, one per status byte: JianKong1 is byte 0 and JianKong10 is byte 9.
        Dim kinds() As Type = {GetType(JianKong1), GetType(JianKong2), GetType(JianKong3), GetType(JianKong4), GetType(JianKong5),
                               GetType(JianKong6), GetType(JianKong7), GetType(JianKong8), GetType(JianKong9), GetType(JianKong10)}
        For n As Integer = 0 To 9
            ' Sorted by value, so the first eight names are bits 0 to 7 and 总数 is left out.
            Dim names() As String = [Enum].GetNames(kinds(n))
            For b As Integer = 0 To 7
                ' Reserved bits get no item, so an item's index can differ from its bit, and Bits
                ' keeps the mapping. For example, if bit 2 of byte 0 is reserved, item 2 holds bit
                ' 3, and bit 5 of byte 1 is stored as 13.
                If Not names(b).StartsWith("保留") Then
                    CheckedListBox1.Items.Add(names(b))
                    Bits.Add(n * 8 + b)
                End If
            Next
        Next
        Linguister()
        ' Monitor data is requested while the page is open and released on close.
        ComCmd.ReadMonitorData = True
        ShowData()
        Timer1.Enabled = True
    End Sub

    Private Sub Frm_Monitor_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Enabled = False
        ComCmd.ReadMonitorData = False
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ShowData()
    End Sub

    Friend Sub ShowData()
        Dim d() As UShort = RealTimeData
        ' The six values match the six rows Linguister adds, in the same order. Battery voltage is
        ' divided by 10, so a raw 125 shows 12.5 V.
        Dim v() As String = {GetMonitorValue(d(Monitor.转速)) & " r/min", Format(d(Monitor.电池电压) / 10, "0.0") & " V",
            GetTempValue(d(Monitor.传感器1转换值)), GetLevelValue(d(Monitor.传感器2转换值)),
            SharedFun.GetLanString(d(Monitor.发电机状态), ParaSet.GenStatus_C, ParaSet.GenStatus_TW, ParaSet.GenStatus_E),
            SharedFun.GetLanString(d(Monitor.自动运行状态), ParaSet.AutoStatus_C, ParaSet.AutoStatus_TW, ParaSet.AutoStatus_E)}
        For i As Integer = 0 To v.Length - 1
            ListView1.Items(i).SubItems(1).Text = v(i)
        Next
        ' SetItemChecked raises ItemCheck, so Showing must be true around this loop, or every box
        ' would be forced back to its old state.
        Showing = True
        For i As Integer = 0 To Bits.Count - 1
            ' \ 8 picks the byte and Mod 8 picks the bit, so 13 reads bit 5 of byte 1.
            CheckedListBox1.SetItemChecked(i, SharedFun.BitByteN(RealTimeByteData(Bits(i) \ 8), Bits(i) Mod 8))
        Next
        Showing = False
    End Sub

    ''' <summary>The boxes show the controller's bits only; a click does not change them.</summary>
    Private Sub CheckedListBox1_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles CheckedListBox1.ItemCheck
        ' Setting NewValue back to CurrentValue cancels the click.
        If Not Showing Then e.NewValue = e.CurrentValue
    End Sub

    ''' <summary>
    ''' Buttons 1 to 4 are Fun_05 开机, 停机, 自动, 试机. RemoteControl holds the coil plus one;
    ''' the cycle writes it and sets RemoteControl back to 0.
    ''' </summary>
    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, Button2.Click, Button3.Click, Button4.Click
        ' IndexOf gives 0 to 3 by button, cast to Fun_05. Adding one keeps 0 for no pending
        ' command, so Button1 queues 1.
        Dim cmd As Fun_05 = Array.IndexOf({Button1, Button2, Button3, Button4}, sender)
        ComCmd.RemoteControl = cmd + 1
    End Sub

    Private Sub Linguister()
        Dim rows() As String
        If Language = _Language.SimpChinese Then
            rows = {"转速", "电池电压", "温度", "液位", "发电机状态", "自动运行状态"}
            GroupBox1.Text = "发动机与发电机"
            GroupBox2.Text = "状态"
            GroupBox3.Text = "远程控制"
            ColumnHeader1.Text = "名称"
            ColumnHeader2.Text = "数值"
            Button1.Text = "开机"
            Button2.Text = "停机"
            Button3.Text = "自动"
            Button4.Text = "试机"
        ElseIf Language = _Language.TradChinese Then
            rows = {"轉速", "電池電壓", "溫度", "液位", "發電機狀態", "自動運行狀態"}
            GroupBox1.Text = "發動機與發電機"
            GroupBox2.Text = "狀態"
            GroupBox3.Text = "遠程控制"
            ColumnHeader1.Text = "名稱"
            ColumnHeader2.Text = "數值"
            Button1.Text = "開機"
            Button2.Text = "停機"
            Button3.Text = "自動"
            Button4.Text = "試機"
        Else
            rows = {"Speed", "Battery Voltage", "Temperature", "Fuel Level", "Generator Status", "Auto Status"}
            GroupBox1.Text = "Engine and Generator"
            GroupBox2.Text = "Status"
            GroupBox3.Text = "Remote Control"
            ColumnHeader1.Text = "Item"
            ColumnHeader2.Text = "Value"
            Button1.Text = "Start"
            Button2.Text = "Stop"
            Button3.Text = "Auto"
            Button4.Text = "Test"
        End If
        ' The rows are rebuilt in ShowData's order, so a change to one list needs the same change
        ' to the other.
        ListView1.Items.Clear()
        For Each s As String In rows
            ListView1.Items.Add(s).SubItems.Add("")
        Next
    End Sub
End Class
