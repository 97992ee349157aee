Imports SmartGen.Common

''' <summary>
''' Generator settings page bound to nine entries of block 1000: eight numeric thresholds and delays
''' plus the AC system code chosen in a combo. ReadValue fills the controls from each entry's
''' IndataValue, and WriteValue stores the controls back. The page loads values on open, stores them
''' on close, and on each re-enable follows ReadValueFlag to decide which way to copy. Module
''' traffic happens elsewhere, when the cycle writes any IndataValue that differs from ModValue.
''' </summary>
Public Class Frm_Gens

    Private Sub Frm_Gens_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Disabling the page does nothing. On enabling, a true ReadValueFlag overwrites the
        ' controls with the model, which discards unsaved edits; a false flag keeps the edits by
        ' storing them.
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
        Try
            ' Each assignment reads by the Config_1000 ordinal, so ConfigList must hold at least
            ' as many entries as the highest ordinal used, or the index throws and the catch below
            ' reports it.
            EditConfig_20.CValue = BigConfig_1000.ConfigList(Config_1000.发电机极数).IndataValue
            EditConfig_21.CValue = BigConfig_1000.ConfigList(Config_1000.发电异常延时).IndataValue
            EditConfig_22.CValue = BigConfig_1000.ConfigList(Config_1000.发电过压停机阈值).IndataValue
            EditConfig_23.CValue = BigConfig_1000.ConfigList(Config_1000.发电欠压停机阈值).IndataValue
            EditConfig_26.CValue = BigConfig_1000.ConfigList(Config_1000.欠频停机阈值).IndataValue
            EditConfig_27.CValue = BigConfig_1000.ConfigList(Config_1000.过频停机阈值).IndataValue
            EditConfig_28.CValue = BigConfig_1000.ConfigList(Config_1000.欠频停机延时).IndataValue
            EditConfig_29.CValue = BigConfig_1000.ConfigList(Config_1000.过频停机延时).IndataValue
            ' The stored code is used directly as a list position, so a code with no matching item
            ' throws here and leaves the controls after this one unfilled.
            ComboBox59.SelectedIndex = BigConfig_1000.ConfigList(Config_1000.交流制式).IndataValue
        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            ' Values flow in the same order as ReadValue. An exception stops the copy, so entries
            ' after the failing one keep their old IndataValue.
            BigConfig_1000.ConfigList(Config_1000.发电机极数).IndataValue = EditConfig_20.CValue
            BigConfig_1000.ConfigList(Config_1000.发电异常延时).IndataValue = EditConfig_21.CValue
            BigConfig_1000.ConfigList(Config_1000.发电过压停机阈值).IndataValue = EditConfig_22.CValue
            BigConfig_1000.ConfigList(Config_1000.发电欠压停机阈值).IndataValue = EditConfig_23.CValue
            BigConfig_1000.ConfigList(Config_1000.欠频停机阈值).IndataValue = EditConfig_26.CValue
            BigConfig_1000.ConfigList(Config_1000.过频停机阈值).IndataValue = EditConfig_27.CValue
            BigConfig_1000.ConfigList(Config_1000.欠频停机延时).IndataValue = EditConfig_28.CValue
            BigConfig_1000.ConfigList(Config_1000.过频停机延时).IndataValue = EditConfig_29.CValue
            ' With no item chosen, -1 is stored as the code.
            BigConfig_1000.ConfigList(Config_1000.交流制式).IndataValue = ComboBox59.SelectedIndex
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub Linguister()
        If Language = _Language.SimpChinese Then
            GroupBox1.Text = "发电设置"
            EditConfig_20.CName = "发电机极数"
            EditConfig_21.CName = "发电异常延时"
            EditConfig_22.CName = "发电过压停机阈值"
            EditConfig_23.CName = "发电欠压停机阈值"
            EditConfig_26.CName = "欠频停机阈值"
            EditConfig_27.CName = "过频停机阈值"
            EditConfig_28.CName = "欠频停机延时"
            EditConfig_29.CName = "过频停机延时"
            Label59.Text = "交流制式"
        ElseIf Language = _Language.TradChinese Then
            GroupBox1.Text = "發電設置"
            EditConfig_20.CName = "發電機極數"
            EditConfig_21.CName = "發電異常延時"
            EditConfig_22.CName = "發電過壓停機閾值"
            EditConfig_23.CName = "發電欠壓停機閾值"
            EditConfig_26.CName = "欠頻停機閾值"
            EditConfig_27.CName = "過頻停機閾值"
            EditConfig_28.CName = "欠頻停機延時"
            EditConfig_29.CName = "過頻停機延時"
            Label59.Text = "交流制式"
        Else
            GroupBox1.Text = "Generator Settings"
            EditConfig_20.CName = "Generator Poles"
            EditConfig_21.CName = "Gen Abnormal Delay"
            EditConfig_22.CName = "Gen Over Voltage Shutdown"
            EditConfig_23.CName = "Gen Under Voltage Shutdown"
            EditConfig_26.CName = "Under Frequency Shutdown"
            EditConfig_27.CName = "Over Frequency Shutdown"
            EditConfig_28.CName = "Under Frequency Delay"
            EditConfig_29.CName = "Over Frequency Delay"
            Label59.Text = "AC System"
        End If
    End Sub

    Private Sub Frm_Gens_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Edits made since the last re-enable are stored before the page goes away.
        WriteValue()
    End Sub

    Private Sub Frm_Gens_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The item lists come from ParaSet in three languages. They are added before ReadValue,
        ' which sets SelectedIndex.
        AddComboItem(ComboBox59, ParaSet.ACSystem_C, ParaSet.ACSystem_TW, ParaSet.ACSystem_E)
        Linguister()
        ReadValue()
    End Sub
End Class
