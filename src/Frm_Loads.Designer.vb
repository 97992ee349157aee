<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Loads
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.EditConfig_1 = New UserControl.EditConfig_
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.EditConfig_19 = New UserControl.EditConfig_
        Me.EditConfig_18 = New UserControl.EditConfig_
        Me.EditConfig_17 = New UserControl.EditConfig_
        Me.EditConfig_16 = New UserControl.EditConfig_
        Me.EditConfig_15 = New UserControl.EditConfig_
        Me.EditConfig_14 = New UserControl.EditConfig_
        Me.EditConfig_2 = New UserControl.EditConfig_
        Me.EditConfig_3 = New UserControl.EditConfig_
        Me.EditConfig_4 = New UserControl.EditConfig_
        Me.GroupBox6.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox6.Controls.Add(Me.Panel1)
        Me.GroupBox6.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox6.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox6.Location = New System.Drawing.Point(27, 27)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(758, 394)
        Me.GroupBox6.TabIndex = 32
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "负载设置"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.EditConfig_4)
        Me.Panel1.Controls.Add(Me.EditConfig_3)
        Me.Panel1.Controls.Add(Me.EditConfig_2)
        Me.Panel1.Controls.Add(Me.EditConfig_1)
        Me.Panel1.Controls.Add(Me.ComboBox1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.EditConfig_19)
        Me.Panel1.Controls.Add(Me.EditConfig_18)
        Me.Panel1.Controls.Add(Me.EditConfig_17)
        Me.Panel1.Controls.Add(Me.EditConfig_16)
        Me.Panel1.Controls.Add(Me.EditConfig_15)
        Me.Panel1.Controls.Add(Me.EditConfig_14)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 22)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(752, 369)
        Me.Panel1.TabIndex = 32
        '
        'EditConfig_1
        '
        Me.EditConfig_1.CName = "延时倍率"
        Me.EditConfig_1.CNTScale = CType(1, Long)
        Me.EditConfig_1.CNumIncrement = 1
        Me.EditConfig_1.CNumMax = 36
        Me.EditConfig_1.CNumMin = 1
        Me.EditConfig_1.CNumPoint = 0
        Me.EditConfig_1.CNumRightMove = CType(0, Long)
        Me.EditConfig_1.CRange = "(1-36)"
        Me.EditConfig_1.CRangeRightMove = CType(0, Long)
        Me.EditConfig_1.CTrackMax = 36
        Me.EditConfig_1.CTrackMin = 1
        Me.EditConfig_1.CUnit = ""
        Me.EditConfig_1.CValue = CType(1, Long)
        Me.EditConfig_1.CView = "CView"
        Me.EditConfig_1.CViewStyle = UserControl.EditConfig_.CVType.Value1
        Me.EditConfig_1.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_1.Location = New System.Drawing.Point(12, 232)
        Me.EditConfig_1.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_1.Name = "EditConfig_1"
        Me.EditConfig_1.Size = New System.Drawing.Size(712, 29)
        Me.EditConfig_1.TabIndex = 32
        Me.EditConfig_1.Visible = False
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(138, 23)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(148, 22)
        Me.ComboBox1.TabIndex = 31
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(12, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 14)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "过流动作"
        '
        'EditConfig_19
        '
        Me.EditConfig_19.CName = "过流延迟"
        Me.EditConfig_19.CNTScale = CType(1, Long)
        Me.EditConfig_19.CNumIncrement = 1
        Me.EditConfig_19.CNumMax = 3600
        Me.EditConfig_19.CNumMin = 0
        Me.EditConfig_19.CNumPoint = 0
        Me.EditConfig_19.CNumRightMove = CType(0, Long)
        Me.EditConfig_19.CRange = "(0-3600)s"
        Me.EditConfig_19.CRangeRightMove = CType(0, Long)
        Me.EditConfig_19.CTrackMax = 3600
        Me.EditConfig_19.CTrackMin = 0
        Me.EditConfig_19.CUnit = "s"
        Me.EditConfig_19.CValue = CType(60, Long)
        Me.EditConfig_19.CView = "CView"
        Me.EditConfig_19.CViewStyle = UserControl.EditConfig_.CVType.Value1
        Me.EditConfig_19.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_19.Location = New System.Drawing.Point(12, 203)
        Me.EditConfig_19.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_19.Name = "EditConfig_19"
        Me.EditConfig_19.Size = New System.Drawing.Size(712, 29)
        Me.EditConfig_19.TabIndex = 30
        '
        'EditConfig_18
        '
        Me.EditConfig_18.CName = "过流百分比"
        Me.EditConfig_18.CNTScale = CType(1, Long)
        Me.EditConfig_18.CNumIncrement = 1
        Me.EditConfig_18.CNumMax = 130
        Me.EditConfig_18.CNumMin = 50
        Me.EditConfig_18.CNumPoint = 0
        Me.EditConfig_18.CNumRightMove = CType(0, Long)
        Me.EditConfig_18.CRange = "(50-130)%"
        Me.EditConfig_18.CRangeRightMove = CType(0, Long)
        Me.EditConfig_18.CTrackMax = 130
        Me.EditConfig_18.CTrackMin = 50
        Me.EditConfig_18.CUnit = "%"
        Me.EditConfig_18.CValue = CType(120, Long)
        Me.EditConfig_18.CView = "CView"
        Me.EditConfig_18.CViewStyle = UserControl.EditConfig_.CVType.Value1
        Me.EditConfig_18.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_18.Location = New System.Drawing.Point(12, 174)
        Me.EditConfig_18.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_18.Name = "EditConfig_18"
        Me.EditConfig_18.Size = New System.Drawing.Size(712, 29)
        Me.EditConfig_18.TabIndex = 29
        '
        'EditConfig_17
        '
        Me.EditConfig_17.CName = "满载电流"
        Me.EditConfig_17.CNTScale = CType(1, Long)
        Me.EditConfig_17.CNumIncrement = 1
        Me.EditConfig_17.CNumMax = 1900
        Me.EditConfig_17.CNumMin = 5
        Me.EditConfig_17.CNumPoint = 0
        Me.EditConfig_17.CNumRightMove = CType(0, Long)
        Me.EditConfig_17.CRange = "(5-1900)A"
        Me.EditConfig_17.CRangeRightMove = CType(0, Long)
        Me.EditConfig_17.CTrackMax = 1900
        Me.EditConfig_17.CTrackMin = 5
        Me.EditConfig_17.CUnit = "A"
        Me.EditConfig_17.CValue = CType(500, Long)
        Me.EditConfig_17.CView = "CView"
        Me.EditConfig_17.CViewStyle = UserControl.EditConfig_.CVType.Value1
        Me.EditConfig_17.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_17.Location = New System.Drawing.Point(12, 145)
        Me.EditConfig_17.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_17.Name = "EditConfig_17"
        Me.EditConfig_17.Size = New System.Drawing.Size(712, 29)
        Me.EditConfig_17.TabIndex = 28
        '
        'EditConfig_16
        '
        Me.EditConfig_16.CName = "电流互感器变比"
        Me.EditConfig_16.CNTScale = CType(1, Long)
        Me.EditConfig_16.CNumIncrement = 1
        Me.EditConfig_16.CNumMax = 6000
        Me.EditConfig_16.CNumMin = 5
        Me.EditConfig_16.CNumPoint = 0
        Me.EditConfig_16.CNumRightMove = CType(0, Long)
        Me.EditConfig_16.CRange = "(5-6000)"
        Me.EditConfig_16.CRangeRightMove = CType(0, Long)
        Me.EditConfig_16.CTrackMax = 6000
        Me.EditConfig_16.CTrackMin = 5
        Me.EditConfig_16.CUnit = "/62.5mA"
        Me.EditConfig_16.CValue = CType(500, Long)
        Me.EditConfig_16.CView = "CView"
        Me.EditConfig_16.CViewStyle = UserControl.EditConfig_.CVType.Value1
        Me.EditConfig_16.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_16.Location = New System.Drawing.Point(12, 116)
        Me.EditConfig_16.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_16.Name = "EditConfig_16"
        Me.EditConfig_16.Size = New System.Drawing.Size(712, 29)
        Me.EditConfig_16.TabIndex = 27
        '
        'EditConfig_15
        '
        Me.EditConfig_15.CName = "电池电压过低阈值"
        Me.EditConfig_15.CNTScale = CType(10, Long)
        Me.EditConfig_15.CNumIncrement = 0.1
        Me.EditConfig_15.CNumMax = 30
        Me.EditConfig_15.CNumMin = 4
        Me.EditConfig_15.CNumPoint = 1
        Me.EditConfig_15.CNumRightMove = CType(0, Long)
        Me.EditConfig_15.CRange = "(4.0-30.0)V"
        Me.EditConfig_15.CRangeRightMove = CType(0, Long)
        Me.EditConfig_15.CTrackMax = 300
        Me.EditConfig_15.CTrackMin = 40
        Me.EditConfig_15.CUnit = "V"
        Me.EditConfig_15.CValue = CType(80, Long)
        Me.EditConfig_15.CView = "CView"
        Me.EditConfig_15.CViewStyle = UserControl.EditConfig_.CVType.Value1
        Me.EditConfig_15.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_15.Location = New System.Drawing.Point(12, 87)
        Me.EditConfig_15.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_15.Name = "EditConfig_15"
        Me.EditConfig_15.Size = New System.Drawing.Size(712, 29)
        Me.EditConfig_15.TabIndex = 26
        '
        'EditConfig_14
        '
        Me.EditConfig_14.CName = "电池电压过高阈值"
        Me.EditConfig_14.CNTScale = CType(10, Long)
        Me.EditConfig_14.CNumIncrement = 0.1
        Me.EditConfig_14.CNumMax = 40
        Me.EditConfig_14.CNumMin = 12
        Me.EditConfig_14.CNumPoint = 1
        Me.EditConfig_14.CNumRightMove = CType(0, Long)
        Me.EditConfig_14.CRange = "(12.0-40.0)V"
        Me.EditConfig_14.CRangeRightMove = CType(0, Long)
        Me.EditConfig_14.CTrackMax = 400
        Me.EditConfig_14.CTrackMin = 120
        Me.EditConfig_14.CUnit = "V"
        Me.EditConfig_14.CValue = CType(120, Long)
        Me.EditConfig_14.CView = "CView"
        Me.EditConfig_14.CViewStyle = UserControl.EditConfig_.CVType.Value1
        Me.EditConfig_14.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_14.Location = New System.Drawing.Point(12, 58)
        Me.EditConfig_14.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_14.Name = "EditConfig_14"
        Me.EditConfig_14.Size = New System.Drawing.Size(712, 29)
        Me.EditConfig_14.TabIndex = 25
        '
        'EditConfig_2
        '
        Me.EditConfig_2.CName = "满载B相电流"
        Me.EditConfig_2.CNTScale = CType(1, Long)
        Me.EditConfig_2.CNumIncrement = 1
        Me.EditConfig_2.CNumMax = 1900
        Me.EditConfig_2.CNumMin = 5
        Me.EditConfig_2.CNumPoint = 0
        Me.EditConfig_2.CNumRightMove = CType(0, Long)
        Me.EditConfig_2.CRange = "(5-1900)A"
        Me.EditConfig_2.CRangeRightMove = CType(0, Long)
        Me.EditConfig_2.CTrackMax = 1900
        Me.EditConfig_2.CTrackMin = 5
        Me.EditConfig_2.CUnit = "A"
        Me.EditConfig_2.CValue = CType(500, Long)
        Me.EditConfig_2.CView = "CView"
        Me.EditConfig_2.CViewStyle = UserControl.EditConfig_.CVType.Value1
        Me.EditConfig_2.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_2.Location = New System.Drawing.Point(12, 261)
        Me.EditConfig_2.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_2.Name = "EditConfig_2"
        Me.EditConfig_2.Size = New System.Drawing.Size(712, 29)
        Me.EditConfig_2.TabIndex = 33
        '
        'EditConfig_3
        '
        Me.EditConfig_3.CName = "满载C相电流"
        Me.EditConfig_3.CNTScale = CType(1, Long)
        Me.EditConfig_3.CNumIncrement = 1
        Me.EditConfig_3.CNumMax = 1900
        Me.EditConfig_3.CNumMin = 5
        Me.EditConfig_3.CNumPoint = 0
        Me.EditConfig_3.CNumRightMove = CType(0, Long)
        Me.EditConfig_3.CRange = "(5-1900)A"
        Me.EditConfig_3.CRangeRightMove = CType(0, Long)
        Me.EditConfig_3.CTrackMax = 1900
        Me.EditConfig_3.CTrackMin = 5
        Me.EditConfig_3.CUnit = "A"
        Me.EditConfig_3.CValue = CType(500, Long)
        Me.EditConfig_3.CView = "CView"
        Me.EditConfig_3.CViewStyle = UserControl.EditConfig_.CVType.Value1
        Me.EditConfig_3.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_3.Location = New System.Drawing.Point(12, 290)
        Me.EditConfig_3.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_3.Name = "EditConfig_3"
        Me.EditConfig_3.Size = New System.Drawing.Size(712, 29)
        Me.EditConfig_3.TabIndex = 34
        '
        'EditConfig_4
        '
        Me.EditConfig_4.CName = "额定有功"
        Me.EditConfig_4.CNTScale = CType(10, Long)
        Me.EditConfig_4.CNumIncrement = 0.1
        Me.EditConfig_4.CNumMax = 6000
        Me.EditConfig_4.CNumMin = 0
        Me.EditConfig_4.CNumPoint = 1
        Me.EditConfig_4.CNumRightMove = CType(0, Long)
        Me.EditConfig_4.CRange = "(0-6000.0)kW"
        Me.EditConfig_4.CRangeRightMove = CType(0, Long)
        Me.EditConfig_4.CTrackMax = 60000
        Me.EditConfig_4.CTrackMin = 0
        Me.EditConfig_4.CUnit = "kW"
        Me.EditConfig_4.CValue = CType(2760, Long)
        Me.EditConfig_4.CView = "CView"
        Me.EditConfig_4.CViewStyle = UserControl.EditConfig_.CVType.Value1
        Me.EditConfig_4.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_4.Location = New System.Drawing.Point(12, 319)
        Me.EditConfig_4.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_4.Name = "EditConfig_4"
        Me.EditConfig_4.Size = New System.Drawing.Size(712, 29)
        Me.EditConfig_4.TabIndex = 35
        '
        'Frm_Loads
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(823, 624)
        Me.Controls.Add(Me.GroupBox6)
        Me.Name = "Frm_Loads"
        Me.Text = "Frm_Loads"
        Me.GroupBox6.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents EditConfig_19 As UserControl.EditConfig_
    Friend WithEvents EditConfig_18 As UserControl.EditConfig_
    Friend WithEvents EditConfig_17 As UserControl.EditConfig_
    Friend WithEvents EditConfig_16 As UserControl.EditConfig_
    Friend WithEvents EditConfig_15 As UserControl.EditConfig_
    Friend WithEvents EditConfig_14 As UserControl.EditConfig_
    Friend WithEvents EditConfig_1 As UserControl.EditConfig_
    Friend WithEvents EditConfig_3 As UserControl.EditConfig_
    Friend WithEvents EditConfig_2 As UserControl.EditConfig_
    Friend WithEvents EditConfig_4 As UserControl.EditConfig_
End Class
