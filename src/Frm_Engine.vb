Imports SmartGen.Common

''' <summary>
''' Engine settings page bound to four entries of block 1000: ReadValue copies their IndataValue
''' into the controls, and WriteValue copies the controls back. Values move on load, on close, and
''' each time the page is re-enabled, when the shared ReadValueFlag chooses the direction. Nothing
''' here talks to the module; the cycle's write sends IndataValue later.
''' </summary>
Public Class Frm_Engine

    Private Sub Frm_Engine_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Only the switch to enabled acts. When ReadValueFlag is true the controls are refreshed
        ' from the model; otherwise the controls are stored into it.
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
            ' A failure on any line, such as a stored code outside the combo's range, skips the
            ' rest of the block and shows one message.
            EditConfig_8.CValue = BigConfig_1000.ConfigList(Config_1000.起动次数).IndataValue
            EditConfig_42.CValue = BigConfig_1000.ConfigList(Config_1000.燃油时间).IndataValue
            ComboBox54.SelectedIndex = BigConfig_1000.ConfigList(Config_1000.起动成功条件).IndataValue
            EditConfig_56.CValue = BigConfig_1000.ConfigList(Config_1000.起动成功时发电频率).IndataValue
        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            BigConfig_1000.ConfigList(Config_1000.起动次数).IndataValue = EditConfig_8.CValue
            BigConfig_1000.ConfigList(Config_1000.燃油时间).IndataValue = EditConfig_42.CValue
            ' SelectedIndex is -1 when nothing is chosen, and that -1 is stored as it is.
            BigConfig_1000.ConfigList(Config_1000.起动成功条件).IndataValue = ComboBox54.SelectedIndex
            BigConfig_1000.ConfigList(Config_1000.起动成功时发电频率).IndataValue = EditConfig_56.CValue
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub Linguister()
        If Language = _Language.SimpChinese Then
            GroupBox1.Text = "发动机设置"
            EditConfig_8.CName = "起动次数"
            EditConfig_42.CName = "燃油时间"
            Label54.Text = "起动成功条件"
            EditConfig_56.CName = "起动成功时发电频率"
        ElseIf Language = _Language.TradChinese Then
            GroupBox1.Text = "發動機設置"
            EditConfig_8.CName = "起動次數"
            EditConfig_42.CName = "燃油時間"
            Label54.Text = "起動成功條件"
            EditConfig_56.CName = "起動成功時發電頻率"
        Else
            GroupBox1.Text = "Engine Settings"
            EditConfig_8.CName = "Start Attempts"
            EditConfig_42.CName = "Fuel Time"
            Label54.Text = "Crank Disconnect"
            EditConfig_56.CName = "Disconnect Gen Frequency"
        End If
    End Sub

    Private Sub Frm_Engine_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing stores the controls so edits reach IndataValue even without a re-enable.
        WriteValue()
    End Sub

    Private Sub Frm_Engine_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Items are added before ReadValue, because setting SelectedIndex needs them in place.
        AddComboItem(ComboBox54, ParaSet.StartSuccess_C, ParaSet.StartSuccess_TW, ParaSet.StartSuccess_E)
        Linguister()
        ReadValue()
    End Sub
End Class
