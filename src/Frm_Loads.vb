' Moves ten load settings between the shared BigConfig_1000.ConfigList entries and this form's
' edit controls and combo box. On Load the form fills the combo items, sets captions for the
' current Language, then reads the stored values into the controls. When the form is re-enabled,
' ReadValueFlag picks the direction: true copies the list into the controls, false copies the
' controls into the list. Closing always writes back. ReadValue and WriteValue pair the same
' entries with the same controls, so a field added to one must be added to the other.
Imports SmartGen.Control
Imports System.Windows.Forms
Imports SmartGen.Common
Imports SmartGen.Frame

Public Class Frm_Loads

    ''' <summary>
    ''' Acts only when the form becomes enabled; disabling it triggers no copy in either direction.
    ''' </summary>
    Private Sub Frm_Loads_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Assignments run in order and share one Try, so an exception on any entry skips every
    ''' assignment after it and shows a message instead.
    ''' </summary>
    Private Sub ReadValue()
        Try
            EditConfig_14.CValue = BigConfig_1000.ConfigList(Config_1000.电池电压过高阈值).IndataValue
            EditConfig_15.CValue = BigConfig_1000.ConfigList(Config_1000.电池电压过低阈值).IndataValue
            EditConfig_16.CValue = BigConfig_1000.ConfigList(Config_1000.电流互感器变比).IndataValue
            EditConfig_17.CValue = BigConfig_1000.ConfigList(Config_1000.满载电流).IndataValue
            EditConfig_18.CValue = BigConfig_1000.ConfigList(Config_1000.过流百分比).IndataValue
            EditConfig_19.CValue = BigConfig_1000.ConfigList(Config_1000.过流延时).IndataValue
            ' Needs the items added in Load. An index outside the list throws, so the three fields
            ' below keep their previous values.
            ComboBox1.SelectedIndex = BigConfig_1000.ConfigList(Config_1000.过流动作).IndataValue
            EditConfig_2.CValue = BigConfig_1000.ConfigList(Config_1000.满载B相电流).IndataValue
            EditConfig_3.CValue = BigConfig_1000.ConfigList(Config_1000.满载C相电流).IndataValue
            EditConfig_4.CValue = BigConfig_1000.ConfigList(Config_1000.额定有功).IndataValue
        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of ReadValue. The over-current action is stored as the combo's SelectedIndex, so the
    ''' item order from AddComboItem must match the stored codes. With no item selected, -1 is
    ''' written.
    ''' </summary>
    Private Sub WriteValue()
        Try
            BigConfig_1000.ConfigList(Config_1000.电池电压过高阈值).IndataValue = EditConfig_14.CValue
            BigConfig_1000.ConfigList(Config_1000.电池电压过低阈值).IndataValue = EditConfig_15.CValue
            BigConfig_1000.ConfigList(Config_1000.电流互感器变比).IndataValue = EditConfig_16.CValue
            BigConfig_1000.ConfigList(Config_1000.满载电流).IndataValue = EditConfig_17.CValue
            BigConfig_1000.ConfigList(Config_1000.过流百分比).IndataValue = EditConfig_18.CValue
            BigConfig_1000.ConfigList(Config_1000.过流延时).IndataValue = EditConfig_19.CValue
            BigConfig_1000.ConfigList(Config_1000.过流动作).IndataValue = ComboBox1.SelectedIndex
            BigConfig_1000.ConfigList(Config_1000.满载B相电流).IndataValue = EditConfig_2.CValue
            BigConfig_1000.ConfigList(Config_1000.满载C相电流).IndataValue = EditConfig_3.CValue
            BigConfig_1000.ConfigList(Config_1000.额定有功).IndataValue = EditConfig_4.CValue
        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    ''' <summary>
    ''' The unit and range of EditConfig_16 are set whatever the language. If Language matches none
    ''' of the three branches, the names keep their designer values. EditConfig_1 is named here but
    ''' is never read or written by this form.
    ''' </summary>
    Private Sub Linguister()
        EditConfig_16.CUnit = "/62.5mA"
        EditConfig_16.CRange = "(5-6000)/62.5mA"
        If Language = _Language.SimpChinese Then
            EditConfig_14.CName = "电池电压过高阈值"
            EditConfig_15.CName = "电池电压过低阈值"
            EditConfig_16.CName = "电流互感器变比"
            EditConfig_17.CName = "满载电流"
            EditConfig_18.CName = "过流百分比"
            EditConfig_19.CName = "过流延时"
            Label2.Text = "过流动作"
            GroupBox6.Text = "负载设置"
            EditConfig_1.CName = "延时倍率"
            EditConfig_2.CName = "满载B相电流"
            EditConfig_3.CName = "满载C相电流"
            EditConfig_4.CName = "额定有功"

        ElseIf Language = _Language.TradChinese Then
            EditConfig_14.CName = "電池電壓過高閾值"
            EditConfig_15.CName = "電池電壓過低閾值"
            EditConfig_16.CName = "電流互感器變比"
            EditConfig_17.CName = "滿載電流"
            EditConfig_18.CName = "過流百分比"
            EditConfig_19.CName = "過流延時"
            Label2.Text = "過流動作"
            GroupBox6.Text = "負載設置"
            EditConfig_1.CName = "延時倍率"
            EditConfig_2.CName = "滿載B相電流"
            EditConfig_3.CName = "滿載C相電流"
            EditConfig_4.CName = "額定有功"
        ElseIf Language = _Language.English Then
            EditConfig_14.CName = "Battery Over Voltage"
            EditConfig_15.CName = "Battery Under Voltage"
            EditConfig_16.CName = "Current Transform"
            EditConfig_17.CName = "Full Load Rating"
            EditConfig_18.CName = "Set Value"
            EditConfig_19.CName = "Delay"
            Label2.Text = "Action"
            GroupBox6.Text = "Load"
            EditConfig_1.CName = "Multiply"
            EditConfig_2.CName = "Trip Current B"
            EditConfig_3.CName = "Trip Current C"
            EditConfig_4.CName = "Full Power"
        End If
    End Sub

    ''' <summary>
    ''' Saves the controls on close, so edits persist even if the form is never re-enabled with
    ''' ReadValueFlag false.
    ''' </summary>
    Private Sub Frm_Loads_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    ''' <summary>
    ''' The order matters: the combo items must exist before ReadValue sets SelectedIndex, and the
    ''' captions are set before the values are shown.
    ''' </summary>
    Private Sub Frm_Loads_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AddComboItem(ComboBox1, OverCurrentAction_C, OverCurrentAction_TW, OverCurrentAction_E)
        Linguister()
        ReadValue()
    End Sub
End Class
