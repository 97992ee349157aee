' Edits the delay and function settings of input 1 in the shared configuration list
' Define_MGC120.BigConfig_1000. On load, the form fills the combo box, applies the current
' language's captions and then copies the stored values into the controls. When the form is
' enabled again, Define_MGC120.ReadValueFlag decides the direction: it either reloads the controls
' from the list or saves the controls into it. Closing the form always saves.
Imports SmartGen.Common
Imports MGC120.Common_MGC120
Imports UserControl

Public Class Frm_Input

    Private Sub Frm_Input_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' The handler does nothing when the form is disabled, so values move only when the form
        ' becomes enabled.
        If Me.Enabled = True Then
            If Define_MGC120.ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Input_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Saving on close keeps edits even if the form is never re-enabled.
        WriteValue()
    End Sub

    Private Sub Frm_Input_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The list must be filled before ReadValue, because setting SelectedIndex beyond the item
        ' count throws.
        AddComboItem(ComboBox1, ParaSet.Input_C, ParaSet.Input_TW, ParaSet.Input_E)
        Linguister()
        ReadValue()
    End Sub
    Private Sub Frm_Input_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged


    End Sub
    Private Sub ReadValue()
        Dim ex As Exception

        Try
            EditConfig_6.CValue = Define_MGC120.BigConfig_1000.ConfigList(Config_1000.输入口1延时).IndataValue
            ' 输入口1设置 holds the function as a position in ComboBox1's list.
            ComboBox1.SelectedIndex = Define_MGC120.BigConfig_1000.ConfigList(Config_1000.输入口1设置).IndataValue

        Catch ex
            ' If the first assignment fails, the second is skipped.
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    Private Sub WriteValue()
        Dim ex As Exception

        Try
            Define_MGC120.BigConfig_1000.ConfigList(Config_1000.输入口1延时).IndataValue = EditConfig_6.CValue
            ' With no selection, -1 is stored.
            Define_MGC120.BigConfig_1000.ConfigList(Config_1000.输入口1设置).IndataValue = ComboBox1.SelectedIndex
        Catch ex
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    Sub Linguister()
        If SmartGen.Common.Language = _Language.SimpChinese Then
            GroupBox6.Text = "输入口设置"
            CheckBox1.Text = "急停输入设置"
            CheckBox2.Text = "远程开机开关量输入"
            CheckBox3.Text = "油压开关量输入"
            EditConfig_6.CName = "输入口1延时"
            Label2.Text = "输入口1"
        ElseIf SmartGen.Common.Language = _Language.TradChinese Then
            GroupBox6.Text = "開關量輸入口設置"
            EditConfig_6.CName = "輸入口1延時"
            Label2.Text = "輸入口1"
        Else
            GroupBox6.Text = "Digital inputs"
            CheckBox1.Text = "Emergency Stop Input"
            CheckBox2.Text = "Remote Start Input"
            CheckBox3.Text = "Oil Pressure Input"
            EditConfig_1.CName = "Delay"
            EditConfig_2.CName = "Delay"
            EditConfig_3.CName = "Delay"
            EditConfig_6.CName = "Input 1 Delay"
            Label2.Text = "Input 1"
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Each checkbox enables only its own panel, so that panel's controls are editable only
        ' while it is checked.
        Panel2.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel3.Enabled = CheckBox2.Checked
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Panel4.Enabled = CheckBox3.Checked
    End Sub
End Class
