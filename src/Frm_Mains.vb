Imports SmartGen.Common

''' <summary>
''' Mains settings page bound to six entries of block 1000: five numeric delays and thresholds plus
''' the mains-detection option chosen in a combo. ReadValue and WriteValue copy between the controls
''' and each entry's IndataValue. The copies run on load, on close, and on each re-enable, where
''' ReadValueFlag picks the direction. What reaches the module is decided later by the cycle's
''' write, which sends only changed entries.
''' </summary>
Public Class Frm_Mains

    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' The EnabledChanged event also fires on disable, which is ignored. The shared flag makes
        ' every settings page react the same way when re-enabled.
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
            ' IndataValue is the program's copy of each entry, so this shows loaded or edited
            ' values, not necessarily what the module holds.
            EditConfig_0.CValue = BigConfig_1000.ConfigList(Config_1000.市电正常延时).IndataValue
            EditConfig_1.CValue = BigConfig_1000.ConfigList(Config_1000.市电异常延时).IndataValue
            EditConfig_2.CValue = BigConfig_1000.ConfigList(Config_1000.市电欠压阈值).IndataValue
            EditConfig_3.CValue = BigConfig_1000.ConfigList(Config_1000.市电过压阈值).IndataValue
            EditConfig_4.CValue = BigConfig_1000.ConfigList(Config_1000.开关转换间隔).IndataValue
            ' The stored option code is the combo position: code 0 selects the first item.
            ComboBox5.SelectedIndex = BigConfig_1000.ConfigList(Config_1000.市电不检测选项).IndataValue
        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            ' Only IndataValue changes, so an entry becomes due for writing once it differs from
            ' ModValue.
            BigConfig_1000.ConfigList(Config_1000.市电正常延时).IndataValue = EditConfig_0.CValue
            BigConfig_1000.ConfigList(Config_1000.市电异常延时).IndataValue = EditConfig_1.CValue
            BigConfig_1000.ConfigList(Config_1000.市电欠压阈值).IndataValue = EditConfig_2.CValue
            BigConfig_1000.ConfigList(Config_1000.市电过压阈值).IndataValue = EditConfig_3.CValue
            BigConfig_1000.ConfigList(Config_1000.开关转换间隔).IndataValue = EditConfig_4.CValue
            ' If no option is selected, -1 becomes the stored code.
            BigConfig_1000.ConfigList(Config_1000.市电不检测选项).IndataValue = ComboBox5.SelectedIndex
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub Linguister()
        If Language = _Language.SimpChinese Then
            GroupBox1.Text = "市电设置"
            EditConfig_0.CName = "市电正常延时"
            EditConfig_1.CName = "市电异常延时"
            EditConfig_2.CName = "市电欠压阈值"
            EditConfig_3.CName = "市电过压阈值"
            EditConfig_4.CName = "开关转换间隔"
            Label5.Text = "市电不检测选项"
        ElseIf Language = _Language.TradChinese Then
            GroupBox1.Text = "市電設置"
            EditConfig_0.CName = "市電正常延時"
            EditConfig_1.CName = "市電異常延時"
            EditConfig_2.CName = "市電欠壓閾值"
            EditConfig_3.CName = "市電過壓閾值"
            EditConfig_4.CName = "開關轉換間隔"
            Label5.Text = "市電不檢測選項"
        Else
            GroupBox1.Text = "Mains Settings"
            EditConfig_0.CName = "Mains Normal Delay"
            EditConfig_1.CName = "Mains Abnormal Delay"
            EditConfig_2.CName = "Mains Under Voltage"
            EditConfig_3.CName = "Mains Over Voltage"
            EditConfig_4.CName = "Transfer Rest Time"
            Label5.Text = "Mains Detection"
        End If
    End Sub

    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing stores the controls so edits survive after the page is gone.
        WriteValue()
    End Sub

    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The items must exist before ReadValue sets SelectedIndex.
        AddComboItem(ComboBox5, ParaSet.MainsDetect_C, ParaSet.MainsDetect_TW, ParaSet.MainsDetect_E)
        Linguister()
        ReadValue()
    End Sub
End Class
