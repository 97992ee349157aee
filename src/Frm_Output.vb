Imports SmartGen.Common

''' <summary>
''' Output page: the function codes of the two switched-output ports, kept in BigConfig_1000 and
''' edited through ComboBox39 and ComboBox40.
''' </summary>
Public Class Frm_Output

    ''' <summary>
    ''' Acts only when the form turns enabled; ReadValueFlag then picks the direction, either config
    ''' into the combos or the combos back into config.
    ''' </summary>
    Private Sub Frm_Output_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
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
            ' A stored code past the combo's last item makes SelectedIndex throw; the Catch then
            ' shows one message, and ComboBox40 stays unset if ComboBox39 failed.
            ComboBox39.SelectedIndex = BigConfig_1000.ConfigList(Config_1000.开关量输出口1设置).IndataValue
            ComboBox40.SelectedIndex = BigConfig_1000.ConfigList(Config_1000.开关量输出口2设置).IndataValue
        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            BigConfig_1000.ConfigList(Config_1000.开关量输出口1设置).IndataValue = ComboBox39.SelectedIndex
            BigConfig_1000.ConfigList(Config_1000.开关量输出口2设置).IndataValue = ComboBox40.SelectedIndex
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub Linguister()
        If Language = _Language.SimpChinese Then
            GroupBox1.Text = "输出口设置"
            Label39.Text = "输出口1"
            Label40.Text = "输出口2"
        ElseIf Language = _Language.TradChinese Then
            GroupBox1.Text = "輸出口設置"
            Label39.Text = "輸出口1"
            Label40.Text = "輸出口2"
        Else
            GroupBox1.Text = "Output Settings"
            Label39.Text = "Output 1"
            Label40.Text = "Output 2"
        End If
    End Sub

    ''' <summary>
    ''' Writes back on close as well, so a choice made since the last enable is kept.
    ''' </summary>
    Private Sub Frm_Output_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Output_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both ports share the one Output list from ParaSet, so the same code means the same
        ' function on either port.
        AddComboItem(ComboBox39, ParaSet.Output_C, ParaSet.Output_TW, ParaSet.Output_E)
        AddComboItem(ComboBox40, ParaSet.Output_C, ParaSet.Output_TW, ParaSet.Output_E)
        Linguister()
        ' ReadValue must come after the items are added, because SelectedIndex can only point at
        ' an item that exists.
        ReadValue()
    End Sub
End Class
