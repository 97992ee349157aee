Imports SmartGen.Common

''' <summary>
''' Timer page: thirteen delay settings stored in BigConfig_1000, each edited through one
''' EditConfig_ box.
''' </summary>
Public Class Frm_Timer

    ''' <summary>
    ''' Acts only when the form becomes enabled; ReadValueFlag then decides whether config fills the
    ''' boxes or the boxes go back into config.
    ''' </summary>
    Private Sub Frm_Timer_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ' Each control's number is the Config_1000 ordinal it shows; a combo's position is the stored code.
    Private Sub ReadValue()
        ' One Try covers all thirteen lines, so the first line that throws skips the rest and
        ' leaves those boxes as they were.
        Try
            ' Each value is copied as stored, with no unit conversion in this form.
            EditConfig_6.CValue = BigConfig_1000.ConfigList(Config_1000.开机延时).IndataValue
            EditConfig_7.CValue = BigConfig_1000.ConfigList(Config_1000.停机延时).IndataValue
            EditConfig_9.CValue = BigConfig_1000.ConfigList(Config_1000.预热时间).IndataValue
            EditConfig_10.CValue = BigConfig_1000.ConfigList(Config_1000.起动时间).IndataValue
            EditConfig_11.CValue = BigConfig_1000.ConfigList(Config_1000.起动间隔时间).IndataValue
            EditConfig_12.CValue = BigConfig_1000.ConfigList(Config_1000.安全运行时间).IndataValue
            EditConfig_13.CValue = BigConfig_1000.ConfigList(Config_1000.开机怠速时间).IndataValue
            EditConfig_14.CValue = BigConfig_1000.ConfigList(Config_1000.高速暖机时间).IndataValue
            EditConfig_15.CValue = BigConfig_1000.ConfigList(Config_1000.高速散热时间).IndataValue
            EditConfig_16.CValue = BigConfig_1000.ConfigList(Config_1000.停机怠速时间).IndataValue
            EditConfig_17.CValue = BigConfig_1000.ConfigList(Config_1000.得电停机时间).IndataValue
            EditConfig_18.CValue = BigConfig_1000.ConfigList(Config_1000.机组停稳时间).IndataValue
            EditConfig_19.CValue = BigConfig_1000.ConfigList(Config_1000.合闸时间).IndataValue
        Catch ex As Exception
            ' The caption is Simplified Chinese whatever Language is set to.
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Each box goes back to the ordinal ReadValue took it from; a new setting needs a line here,
    ''' one in ReadValue and one in every Linguister branch.
    ''' </summary>
    Private Sub WriteValue()
        Try
            BigConfig_1000.ConfigList(Config_1000.开机延时).IndataValue = EditConfig_6.CValue
            BigConfig_1000.ConfigList(Config_1000.停机延时).IndataValue = EditConfig_7.CValue
            BigConfig_1000.ConfigList(Config_1000.预热时间).IndataValue = EditConfig_9.CValue
            BigConfig_1000.ConfigList(Config_1000.起动时间).IndataValue = EditConfig_10.CValue
            BigConfig_1000.ConfigList(Config_1000.起动间隔时间).IndataValue = EditConfig_11.CValue
            BigConfig_1000.ConfigList(Config_1000.安全运行时间).IndataValue = EditConfig_12.CValue
            BigConfig_1000.ConfigList(Config_1000.开机怠速时间).IndataValue = EditConfig_13.CValue
            BigConfig_1000.ConfigList(Config_1000.高速暖机时间).IndataValue = EditConfig_14.CValue
            BigConfig_1000.ConfigList(Config_1000.高速散热时间).IndataValue = EditConfig_15.CValue
            BigConfig_1000.ConfigList(Config_1000.停机怠速时间).IndataValue = EditConfig_16.CValue
            BigConfig_1000.ConfigList(Config_1000.得电停机时间).IndataValue = EditConfig_17.CValue
            BigConfig_1000.ConfigList(Config_1000.机组停稳时间).IndataValue = EditConfig_18.CValue
            BigConfig_1000.ConfigList(Config_1000.合闸时间).IndataValue = EditConfig_19.CValue
        Catch ex As Exception
            ' As in ReadValue, a failure stops the remaining writes, so the later settings keep
            ' their old config values.
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Only the names change with Language; the three branches label the same thirteen boxes in the
    ''' same order.
    ''' </summary>
    Private Sub Linguister()
        If Language = _Language.SimpChinese Then
            GroupBox1.Text = "定时器设置"
            EditConfig_6.CName = "开机延时"
            EditConfig_7.CName = "停机延时"
            EditConfig_9.CName = "预热时间"
            EditConfig_10.CName = "起动时间"
            EditConfig_11.CName = "起动间隔时间"
            EditConfig_12.CName = "安全运行时间"
            EditConfig_13.CName = "开机怠速时间"
            EditConfig_14.CName = "高速暖机时间"
            EditConfig_15.CName = "高速散热时间"
            EditConfig_16.CName = "停机怠速时间"
            EditConfig_17.CName = "得电停机时间"
            EditConfig_18.CName = "机组停稳时间"
            EditConfig_19.CName = "合闸时间"
        ElseIf Language = _Language.TradChinese Then
            GroupBox1.Text = "定時器設置"
            EditConfig_6.CName = "開機延時"
            EditConfig_7.CName = "停機延時"
            EditConfig_9.CName = "預熱時間"
            EditConfig_10.CName = "起動時間"
            EditConfig_11.CName = "起動間隔時間"
            EditConfig_12.CName = "安全運行時間"
            EditConfig_13.CName = "開機怠速時間"
            EditConfig_14.CName = "高速暖機時間"
            EditConfig_15.CName = "高速散熱時間"
            EditConfig_16.CName = "停機怠速時間"
            EditConfig_17.CName = "得電停機時間"
            EditConfig_18.CName = "機組停穩時間"
            EditConfig_19.CName = "合閘時間"
        Else
            GroupBox1.Text = "Timer Settings"
            EditConfig_6.CName = "Start Delay"
            EditConfig_7.CName = "Stop Delay"
            EditConfig_9.CName = "Preheat Time"
            EditConfig_10.CName = "Cranking Time"
            EditConfig_11.CName = "Crank Rest Time"
            EditConfig_12.CName = "Safety On Time"
            EditConfig_13.CName = "Start Idle Time"
            EditConfig_14.CName = "Warming Up Time"
            EditConfig_15.CName = "Cooling Time"
            EditConfig_16.CName = "Stop Idle Time"
            EditConfig_17.CName = "ETS Solenoid Hold"
            EditConfig_18.CName = "Wait For Stop Time"
            EditConfig_19.CName = "Breaker Close Time"
        End If
    End Sub

    ''' <summary>
    ''' Closing writes back too, so edits made since the last enable are not lost.
    ''' </summary>
    Private Sub Frm_Timer_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    ''' <summary>
    ''' Names are set first, then the stored values are shown.
    ''' </summary>
    Private Sub Frm_Timer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        ReadValue()
    End Sub
End Class
