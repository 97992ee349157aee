Imports SmartGen
Imports SmartGen.Common

''' <summary>
''' Calibration page: it lists each voltage/current coefficient with its present value and a box for
''' a new one. While the page is open it asks the cycle for calibration data and redraws from
''' JZSJData on each tick. Write fills JZDataBuf and then sets ComCmd.WriteJZData to the block
''' address for the cycle to send. Closing clears both read flags.
''' </summary>
Public Class Frm_Calibrate_VoltCurrent

    Private Sub Frm_Calibrate_VoltCurrent_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' One row per coefficient; the row's Tag is its Adjust member, the offset from Addr_Adjust_2000.
        For Each a As Adjust In [Enum].GetValues(GetType(Adjust))
            ' 总数 is the count, and 控制器型号 and the 保留 entries are not coefficients, so they get no
            ' row. Since GetValues returns values in order, the rows follow register order.
            If a <> Adjust.总数 AndAlso a <> Adjust.控制器型号 AndAlso Not a.ToString().StartsWith("保留") Then
                DataGridView1.Rows(DataGridView1.Rows.Add(a.ToString(), "", "")).Tag = a
            End If
        Next
        Linguister()
        ComCmd.ReadMonitorData = True
        ' ReadJZData asks the cycle for the calibration block; ReadMonitorData is raised alongside
        ' it, as the main menu's Read does.
        ComCmd.ReadJZData = True
        ShowData()
        Timer1.Enabled = True
    End Sub

    Private Sub Frm_Calibrate_VoltCurrent_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Enabled = False
        ComCmd.ReadJZData = False
        ComCmd.ReadMonitorData = False
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ShowData()
    End Sub

    Friend Sub ShowData()
        For Each r As DataGridViewRow In DataGridView1.Rows
            ' The row's Tag indexes JZSJData by its Adjust offset.
            r.Cells(1).Value = JZSJData(r.Tag)
        Next
    End Sub

    ''' <summary>
    ''' Each slot whose new box holds no number from 0 to 65534 gets &HFFFF, which the cycle skips.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The buffer covers every Adjust slot, including slots with no row, so those stay &HFFFF.
        ' For example, "1234" is stored, while "65535", "-1" or "abc" leave &HFFFF.
        ReDim JZDataBuf(Adjust.总数 - 1)
        For i As Integer = 0 To JZDataBuf.Length - 1
            JZDataBuf(i) = &HFFFF
        Next
        Dim n As Integer
        For Each r As DataGridViewRow In DataGridView1.Rows
            If Integer.TryParse(Trim(r.Cells(2).Value), n) AndAlso n >= 0 AndAlso n < &HFFFF Then JZDataBuf(r.Tag) = n
        Next
        ' The request is raised only after the buffer is complete.
        ComCmd.WriteJZData = Addr_Adjust_2000
    End Sub

    Private Sub Linguister()
        If Language = _Language.SimpChinese Then
            GroupBox1.Text = "电压电流校准"
            Column1.HeaderText = "系数"
            Column2.HeaderText = "当前值"
            Column3.HeaderText = "新值"
            Button1.Text = "写入"
        ElseIf Language = _Language.TradChinese Then
            GroupBox1.Text = "電壓電流校準"
            Column1.HeaderText = "係數"
            Column2.HeaderText = "當前值"
            Column3.HeaderText = "新值"
            Button1.Text = "寫入"
        Else
            GroupBox1.Text = "Voltage/Current Calibrate"
            Column1.HeaderText = "Coefficient"
            Column2.HeaderText = "Present"
            Column3.HeaderText = "New"
            Button1.Text = "Write"
        End If
    End Sub
End Class
