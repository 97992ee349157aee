''' <summary>
''' A settings page for three sensor groups that moves values between the shared configuration list
''' `BigConfig_1000.ConfigList` and its curve-type combo boxes and `EditConfig_*` controls.
''' `ReadValue` fills the controls from the list, and `WriteValue` stores them back; this happens on
''' load, on close, and whenever the form becomes enabled again. The "edit curve" buttons put the
''' current selection into the shared `CurveDefine` object and open a modal curve dialog. Afterwards
''' they copy the dialog's returned `Curve_Index` back into the combo box.
''' </summary>
Public Class Frm_Sensor

    ''' <summary>
    ''' On re-enable, the global `ReadValueFlag` picks the direction: True reloads the controls from
    ''' the configuration, False saves the controls into it. Nothing happens when the form is being
    ''' disabled.
    ''' </summary>
    Private Sub Frm_Sensor_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Sensor_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing always saves, so edits made on this page reach the configuration list even
        ' without an explicit save step.
        WriteValue()
    End Sub
    Private Sub Frm_Sensor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The items must be added before `ReadValue` sets `SelectedIndex`, or the assignment
        ' throws and the error message box appears.
        Common_MGC120.AddComboItem(ComboBox1, ParaSet.Temperature_C, ParaSet.Temperature_TW, ParaSet.Temperature_E)
        Common_MGC120.AddComboItem(ComboBox2, ParaSet.Temperature_C, ParaSet.Temperature_TW, ParaSet.Temperature_E)
        Common_MGC120.AddComboItem(ComboBox3, ParaSet.Oil_C, ParaSet.Oil_TW, ParaSet.Oil_E)
        Linguister()
        ReadValue()
    End Sub

    Private Sub ReadValue()
        Try

            ' Setting `SelectedIndex` raises `SelectedIndexChanged`, so loading also enables or
            ' disables the matching curve button.
            ComboBox1.SelectedIndex = BigConfig_1000.ConfigList(Config_1000.水温类型).IndataValue

            ComboBox3.SelectedIndex = BigConfig_1000.ConfigList(Config_1000.液位类型).IndataValue

            EditConfig_12.CValue = BigConfig_1000.ConfigList(Config_1000.水温过高停机值).IndataValue
            EditConfig_13.CValue = BigConfig_1000.ConfigList(Config_1000.液位过低警告值).IndataValue
            EditConfig_1.CValue = BigConfig_1000.ConfigList(Config_1000.液位高停止油泵工作).IndataValue
            EditConfig_2.CValue = BigConfig_1000.ConfigList(Config_1000.液位低燃油泵输出).IndataValue

        Catch ex As Exception
            MsgBox(Me.Text + " - ReadValue() Error!", vbOKOnly + vbInformation, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try

            ' An empty selection gives `SelectedIndex` = -1, and that value is stored as-is.
            BigConfig_1000.ConfigList(Config_1000.水温类型).IndataValue = ComboBox1.SelectedIndex
            BigConfig_1000.ConfigList(Config_1000.液位类型).IndataValue = ComboBox3.SelectedIndex

            BigConfig_1000.ConfigList(Config_1000.水温过高停机值).IndataValue = EditConfig_12.CValue
            BigConfig_1000.ConfigList(Config_1000.液位过低警告值).IndataValue = EditConfig_13.CValue
            BigConfig_1000.ConfigList(Config_1000.液位高停止油泵工作).IndataValue = EditConfig_1.CValue
            BigConfig_1000.ConfigList(Config_1000.液位低燃油泵输出).IndataValue = EditConfig_2.CValue

        Catch ex As Exception
            MsgBox(Me.Text + " - WriteValue() Error!", vbOKOnly + vbInformation, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' The labels follow `SmartGen.Common.Language`: one branch for simplified Chinese, one for
    ''' traditional Chinese, and English for any other value.
    ''' </summary>
    Public Sub Linguister()
        If SmartGen.Common.Language = SmartGen.Common._Language.SimpChinese Then
            GroupBox1.Text = "温度传感器"
            Label1.Text = "曲线类型"

            GroupBox2.Text = "压力传感器"
            Label2.Text = "曲线类型"

            GroupBox3.Text = "燃油位传感器"
            Label3.Text = "曲线类型"

            EditConfig_12.CName = "水温过高停机值"
            EditConfig_13.CName = "液位过低警告值"
            EditConfig_1.CName = "液位高停止油泵工作"
            EditConfig_2.CName = "液位低燃油泵输出"

        ElseIf SmartGen.Common.Language = SmartGen.Common._Language.TradChinese Then
            GroupBox1.Text = "溫度傳感器"
            Label1.Text = "曲綫類型"

            GroupBox2.Text = "可配置傳感器"
            Label2.Text = "曲線類型"

            EditConfig_12.CName = "水溫過高停機值"
            EditConfig_13.CName = "液位過低警告值"
            EditConfig_1.CName = "液位高停止油泵工作"
            EditConfig_2.CName = "液位低燃油泵輸出"
        Else
            GroupBox1.Text = "Temp Sensor"
            Label1.Text = "Curve Type"

            GroupBox2.Text = "Pressure Sensor"
            Label2.Text = "Curve Type"

            GroupBox3.Text = "Level Sensor"
            Label3.Text = "Curve Type"

            EditConfig_12.CName = "High Temp. Stop"
            EditConfig_13.CName = "Low Warning Value"
            EditConfig_1.CName = "High Level Pump Stop"
            EditConfig_2.CName = "Low Level Pump Start"

        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CurveDefine.Curve_Caption = GroupBox1.Text
        CurveDefine.Curve_Index = ComboBox1.SelectedIndex
        CurveDefine.Curve_Name = ComboBox1.Text
        ' `CurveDefine` is shared state read by `Frm_Tem_curve`, so every field must be set before
        ' `ShowDialog`.
        CurveDefine.Curve_Type = _Curve_Type.温度

        ' Only index 1 is treated as a user-defined resistance curve; any other index clears
        ' `Curve_User` and leaves `Curve_DefineName` unchanged.
        Select Case ComboBox1.SelectedIndex
            Case 1
                CurveDefine.Curve_User = True
                CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
            Case Else
                CurveDefine.Curve_User = False
        End Select

        Dim cf As Frm_Tem_curve
        cf = New Frm_Tem_curve
        cf.ShowDialog()

        ' The dialog may change `Curve_Index`, so the combo box is updated from it. The dialog is
        ' disposed only after this read.
        ComboBox1.SelectedIndex = CurveDefine.Curve_Index
        cf.Dispose()

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Index 0 disables the curve button and any other index enables it. For example, 2 enables
        ' it, and so does -1 when nothing is selected.
        If ComboBox1.SelectedIndex = 0 Then
            Button1.Enabled = False
        Else
            Button1.Enabled = True
        End If
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        ' Same rule for the level-sensor combo box and `Button6`.
        If ComboBox3.SelectedIndex = 0 Then
            Button6.Enabled = False
        Else
            Button6.Enabled = True
        End If
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        CurveDefine.Curve_Caption = GroupBox3.Text
        CurveDefine.Curve_Index = ComboBox3.SelectedIndex
        CurveDefine.Curve_Name = ComboBox3.Text
        ' Apart from the different curve type and the `Frm_curve` dialog, this follows the same
        ' steps as `Button1_Click`.
        CurveDefine.Curve_Type = _Curve_Type.油压

        Select Case ComboBox3.SelectedIndex
            Case 1
                CurveDefine.Curve_User = True
                CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
            Case Else
                CurveDefine.Curve_User = False
        End Select

        Dim cf As Frm_curve
        cf = New Frm_curve
        cf.ShowDialog()

        ComboBox3.SelectedIndex = CurveDefine.Curve_Index
        cf.Dispose()

    End Sub

End Class
