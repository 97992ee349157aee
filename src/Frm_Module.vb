Imports SmartGen.Common

''' <summary>
''' Module settings page bound to four entries of block 1000: power-on mode, module address,
''' password and low-power delay. It also carries the shared IFWriteContrPassword flag through a
''' check box. ReadValue and WriteValue copy between the controls and IndataValue on load, on close
''' and on re-enable, the direction following ReadValueFlag. The check box decides only whether
''' BigConfig.WriteConfig may send the password.
''' </summary>
Public Class Frm_Module

    Private Sub Frm_Module_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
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
            ' The stored power-on code is used as the combo position.
            ComboBox51.SelectedIndex = BigConfig_1000.ConfigList(Config_1000.上电模式选择).IndataValue
            EditConfig_52.CValue = BigConfig_1000.ConfigList(Config_1000.模块地址).IndataValue
            ' Assigning Checked raises CheckedChanged only when the value differs, so only then is
            ' the password box's enabled state set from the flag.
            CheckBox53.Checked = IFWriteContrPassword
            ' The password box always shows IndataValue, even while it is disabled.
            EditConfig_53.CValue = BigConfig_1000.ConfigList(Config_1000.口令).IndataValue
            EditConfig_65.CValue = BigConfig_1000.ConfigList(Config_1000.低功耗延时).IndataValue
        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            BigConfig_1000.ConfigList(Config_1000.上电模式选择).IndataValue = ComboBox51.SelectedIndex
            BigConfig_1000.ConfigList(Config_1000.模块地址).IndataValue = EditConfig_52.CValue
            ' The password is always copied into IndataValue. An edit still leaves the module's
            ' password untouched until the box is checked.
            BigConfig_1000.ConfigList(Config_1000.口令).IndataValue = EditConfig_53.CValue
            BigConfig_1000.ConfigList(Config_1000.低功耗延时).IndataValue = EditConfig_65.CValue
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub Linguister()
        If Language = _Language.SimpChinese Then
            GroupBox1.Text = "模块设置"
            Label51.Text = "上电模式选择"
            EditConfig_52.CName = "模块地址"
            CheckBox53.Text = "修改口令"
            EditConfig_53.CName = "口令"
            EditConfig_65.CName = "低功耗延时"
        ElseIf Language = _Language.TradChinese Then
            GroupBox1.Text = "模塊設置"
            Label51.Text = "上電模式選擇"
            EditConfig_52.CName = "模塊地址"
            CheckBox53.Text = "修改口令"
            EditConfig_53.CName = "口令"
            EditConfig_65.CName = "低功耗延時"
        Else
            GroupBox1.Text = "Module Settings"
            Label51.Text = "Power On Mode"
            EditConfig_52.CName = "Module Address"
            CheckBox53.Text = "Change Password"
            EditConfig_53.CName = "Password"
            EditConfig_65.CName = "Low Power Delay"
        End If
    End Sub

    ' The password is written to the module only while the box is checked.
    Private Sub CheckBox53_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox53.CheckedChanged
        ' The flag is shared, so its state outlives this page and applies to any later write.
        IFWriteContrPassword = CheckBox53.Checked
        ' The password box can be edited only while writing it is allowed.
        EditConfig_53.Enabled = CheckBox53.Checked
    End Sub

    Private Sub Frm_Module_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Module_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The items are added first so that ReadValue can select the stored code.
        AddComboItem(ComboBox51, ParaSet.PowerOnMode_C, ParaSet.PowerOnMode_TW, ParaSet.PowerOnMode_E)
        Linguister()
        ReadValue()
    End Sub
End Class
