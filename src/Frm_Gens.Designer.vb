<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Gens
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.EditConfig_20 = New UserControl.EditConfig_
        Me.EditConfig_21 = New UserControl.EditConfig_
        Me.EditConfig_22 = New UserControl.EditConfig_
        Me.EditConfig_23 = New UserControl.EditConfig_
        Me.EditConfig_26 = New UserControl.EditConfig_
        Me.EditConfig_27 = New UserControl.EditConfig_
        Me.EditConfig_28 = New UserControl.EditConfig_
        Me.EditConfig_29 = New UserControl.EditConfig_
        Me.Label59 = New System.Windows.Forms.Label
        Me.ComboBox59 = New System.Windows.Forms.ComboBox
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(27, 27)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(758, 316)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "发电设置"
        Me.Panel1.Controls.Add(Me.ComboBox59)
        Me.Panel1.Controls.Add(Me.Label59)
        Me.Panel1.Controls.Add(Me.EditConfig_29)
        Me.Panel1.Controls.Add(Me.EditConfig_28)
        Me.Panel1.Controls.Add(Me.EditConfig_27)
        Me.Panel1.Controls.Add(Me.EditConfig_26)
        Me.Panel1.Controls.Add(Me.EditConfig_23)
        Me.Panel1.Controls.Add(Me.EditConfig_22)
        Me.Panel1.Controls.Add(Me.EditConfig_21)
        Me.Panel1.Controls.Add(Me.EditConfig_20)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Panel1.ForeColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(3, 22)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(752, 291)
        Me.Panel1.TabIndex = 0
        Me.EditConfig_20.CName = "发电机极数"
        Me.EditConfig_20.CNTScale = CType(1, Long)
        Me.EditConfig_20.CNumIncrement = 1
        Me.EditConfig_20.CNumMax = 64
        Me.EditConfig_20.CNumMin = 2
        Me.EditConfig_20.CNumPoint = 0
        Me.EditConfig_20.CRange = "(2-64)"
        Me.EditConfig_20.CUnit = ""
        Me.EditConfig_20.CValue = CType(2, Long)
        Me.EditConfig_20.Location = New System.Drawing.Point(12, 14)
        Me.EditConfig_20.Name = "EditConfig_20"
        Me.EditConfig_20.Size = New System.Drawing.Size(712, 29)
        Me.EditConfig_20.TabIndex = 0
        Me.EditConfig_21.CName = "发电异常延时"
        Me.EditConfig_21.CNTScale = CType(1, Long)
        Me.EditConfig_21.CNumIncrement = 1
        Me.EditConfig_21.CNumMax = 3600
        Me.EditConfig_21.CNumMin = 0
        Me.EditConfig_21.CNumPoint = 0
        Me.EditConfig_21.CRange = "(0-3600)s"
        Me.EditConfig_21.CUnit = "s"
        Me.EditConfig_21.CValue = CType(100, Long)
        Me.EditConfig_21.Location = New System.Drawing.Point(12, 43)
        Me.EditConfig_21.Name = "EditConfig_21"
        Me.EditConfig_21.Size = New System.Drawing.Size(712, 29)
        Me.EditConfig_21.TabIndex = 1
        Me.EditConfig_22.CName = "发电过压停机阈值"
        Me.EditConfig_22.CNTScale = CType(1, Long)
        Me.EditConfig_22.CNumIncrement = 1
        Me.EditConfig_22.CNumMax = 620
        Me.EditConfig_22.CNumMin = 30
        Me.EditConfig_22.CNumPoint = 0
        Me.EditConfig_22.CRange = "(30-620)V"
        Me.EditConfig_22.CUnit = "V"
        Me.EditConfig_22.CValue = CType(264, Long)
        Me.EditConfig_22.Location = New System.Drawing.Point(12, 72)
        Me.EditConfig_22.Name = "EditConfig_22"
        Me.EditConfig_22.Size = New System.Drawing.Size(712, 29)
        Me.EditConfig_22.TabIndex = 2
        Me.EditConfig_23.CName = "发电欠压停机阈值"
        Me.EditConfig_23.CNTScale = CType(1, Long)
        Me.EditConfig_23.CNumIncrement = 1
        Me.EditConfig_23.CNumMax = 620
        Me.EditConfig_23.CNumMin = 30
        Me.EditConfig_23.CNumPoint = 0
        Me.EditConfig_23.CRange = "(30-620)V"
        Me.EditConfig_23.CUnit = "V"
        Me.EditConfig_23.CValue = CType(196, Long)
        Me.EditConfig_23.Location = New System.Drawing.Point(12, 101)
        Me.EditConfig_23.Name = "EditConfig_23"
        Me.EditConfig_23.Size = New System.Drawing.Size(712, 29)
        Me.EditConfig_23.TabIndex = 3
        Me.EditConfig_26.CName = "欠频停机阈值"
        Me.EditConfig_26.CNTScale = CType(10, Long)
        Me.EditConfig_26.CNumIncrement = 0.1
        Me.EditConfig_26.CNumMax = 75
        Me.EditConfig_26.CNumMin = 0
        Me.EditConfig_26.CNumPoint = 1
        Me.EditConfig_26.CRange = "(0-75.0)Hz"
        Me.EditConfig_26.CUnit = "Hz"
        Me.EditConfig_26.CValue = CType(450, Long)
        Me.EditConfig_26.Location = New System.Drawing.Point(12, 130)
        Me.EditConfig_26.Name = "EditConfig_26"
        Me.EditConfig_26.Size = New System.Drawing.Size(712, 29)
        Me.EditConfig_26.TabIndex = 4
        Me.EditConfig_27.CName = "过频停机阈值"
        Me.EditConfig_27.CNTScale = CType(10, Long)
        Me.EditConfig_27.CNumIncrement = 0.1
        Me.EditConfig_27.CNumMax = 75
        Me.EditConfig_27.CNumMin = 0
        Me.EditConfig_27.CNumPoint = 1
        Me.EditConfig_27.CRange = "(0-75.0)Hz"
        Me.EditConfig_27.CUnit = "Hz"
        Me.EditConfig_27.CValue = CType(570, Long)
        Me.EditConfig_27.Location = New System.Drawing.Point(12, 159)
        Me.EditConfig_27.Name = "EditConfig_27"
        Me.EditConfig_27.Size = New System.Drawing.Size(712, 29)
        Me.EditConfig_27.TabIndex = 5
        Me.EditConfig_28.CName = "欠频停机延时"
        Me.EditConfig_28.CNTScale = CType(1, Long)
        Me.EditConfig_28.CNumIncrement = 1
        Me.EditConfig_28.CNumMax = 3600
        Me.EditConfig_28.CNumMin = 0
        Me.EditConfig_28.CNumPoint = 0
        Me.EditConfig_28.CRange = "(0-3600)s"
        Me.EditConfig_28.CUnit = "s"
        Me.EditConfig_28.CValue = CType(10, Long)
        Me.EditConfig_28.Location = New System.Drawing.Point(12, 188)
        Me.EditConfig_28.Name = "EditConfig_28"
        Me.EditConfig_28.Size = New System.Drawing.Size(712, 29)
        Me.EditConfig_28.TabIndex = 6
        Me.EditConfig_29.CName = "过频停机延时"
        Me.EditConfig_29.CNTScale = CType(1, Long)
        Me.EditConfig_29.CNumIncrement = 1
        Me.EditConfig_29.CNumMax = 3600
        Me.EditConfig_29.CNumMin = 0
        Me.EditConfig_29.CNumPoint = 0
        Me.EditConfig_29.CRange = "(0-3600)s"
        Me.EditConfig_29.CUnit = "s"
        Me.EditConfig_29.CValue = CType(2, Long)
        Me.EditConfig_29.Location = New System.Drawing.Point(12, 217)
        Me.EditConfig_29.Name = "EditConfig_29"
        Me.EditConfig_29.Size = New System.Drawing.Size(712, 29)
        Me.EditConfig_29.TabIndex = 7
        Me.Label59.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label59.Location = New System.Drawing.Point(12, 250)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(220, 20)
        Me.Label59.TabIndex = 8
        Me.Label59.Text = "交流制式"
        Me.ComboBox59.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox59.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox59.FormattingEnabled = True
        Me.ComboBox59.Location = New System.Drawing.Point(247, 249)
        Me.ComboBox59.Name = "ComboBox59"
        Me.ComboBox59.Size = New System.Drawing.Size(200, 22)
        Me.ComboBox59.TabIndex = 9
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(823, 624)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_Gens"
        Me.Text = "Frm_Gens"
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_20 As UserControl.EditConfig_
    Friend WithEvents EditConfig_21 As UserControl.EditConfig_
    Friend WithEvents EditConfig_22 As UserControl.EditConfig_
    Friend WithEvents EditConfig_23 As UserControl.EditConfig_
    Friend WithEvents EditConfig_26 As UserControl.EditConfig_
    Friend WithEvents EditConfig_27 As UserControl.EditConfig_
    Friend WithEvents EditConfig_28 As UserControl.EditConfig_
    Friend WithEvents EditConfig_29 As UserControl.EditConfig_
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents ComboBox59 As System.Windows.Forms.ComboBox
End Class
