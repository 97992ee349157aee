<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Mains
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
        Me.EditConfig_0 = New UserControl.EditConfig_
        Me.EditConfig_1 = New UserControl.EditConfig_
        Me.EditConfig_2 = New UserControl.EditConfig_
        Me.EditConfig_3 = New UserControl.EditConfig_
        Me.EditConfig_4 = New UserControl.EditConfig_
        Me.Label5 = New System.Windows.Forms.Label
        Me.ComboBox5 = New System.Windows.Forms.ComboBox
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(27, 27)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(758, 229)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "市电设置"
        Me.Panel1.Controls.Add(Me.ComboBox5)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.EditConfig_4)
        Me.Panel1.Controls.Add(Me.EditConfig_3)
        Me.Panel1.Controls.Add(Me.EditConfig_2)
        Me.Panel1.Controls.Add(Me.EditConfig_1)
        Me.Panel1.Controls.Add(Me.EditConfig_0)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Panel1.ForeColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(3, 22)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(752, 204)
        Me.Panel1.TabIndex = 0
        Me.EditConfig_0.CName = "市电正常延时"
        Me.EditConfig_0.CNTScale = CType(1, Long)
        Me.EditConfig_0.CNumIncrement = 1
        Me.EditConfig_0.CNumMax = 3600
        Me.EditConfig_0.CNumMin = 0
        Me.EditConfig_0.CNumPoint = 0
        Me.EditConfig_0.CRange = "(0-3600)s"
        Me.EditConfig_0.CUnit = "s"
        Me.EditConfig_0.CValue = CType(10, Long)
        Me.EditConfig_0.Location = New System.Drawing.Point(12, 14)
        Me.EditConfig_0.Name = "EditConfig_0"
        Me.EditConfig_0.Size = New System.Drawing.Size(712, 29)
        Me.EditConfig_0.TabIndex = 0
        Me.EditConfig_1.CName = "市电异常延时"
        Me.EditConfig_1.CNTScale = CType(1, Long)
        Me.EditConfig_1.CNumIncrement = 1
        Me.EditConfig_1.CNumMax = 3600
        Me.EditConfig_1.CNumMin = 0
        Me.EditConfig_1.CNumPoint = 0
        Me.EditConfig_1.CRange = "(0-3600)s"
        Me.EditConfig_1.CUnit = "s"
        Me.EditConfig_1.CValue = CType(5, Long)
        Me.EditConfig_1.Location = New System.Drawing.Point(12, 43)
        Me.EditConfig_1.Name = "EditConfig_1"
        Me.EditConfig_1.Size = New System.Drawing.Size(712, 29)
        Me.EditConfig_1.TabIndex = 1
        Me.EditConfig_2.CName = "市电欠压阈值"
        Me.EditConfig_2.CNTScale = CType(1, Long)
        Me.EditConfig_2.CNumIncrement = 1
        Me.EditConfig_2.CNumMax = 620
        Me.EditConfig_2.CNumMin = 30
        Me.EditConfig_2.CNumPoint = 0
        Me.EditConfig_2.CRange = "(30-620)V"
        Me.EditConfig_2.CUnit = "V"
        Me.EditConfig_2.CValue = CType(184, Long)
        Me.EditConfig_2.Location = New System.Drawing.Point(12, 72)
        Me.EditConfig_2.Name = "EditConfig_2"
        Me.EditConfig_2.Size = New System.Drawing.Size(712, 29)
        Me.EditConfig_2.TabIndex = 2
        Me.EditConfig_3.CName = "市电过压阈值"
        Me.EditConfig_3.CNTScale = CType(1, Long)
        Me.EditConfig_3.CNumIncrement = 1
        Me.EditConfig_3.CNumMax = 620
        Me.EditConfig_3.CNumMin = 30
        Me.EditConfig_3.CNumPoint = 0
        Me.EditConfig_3.CRange = "(30-620)V"
        Me.EditConfig_3.CUnit = "V"
        Me.EditConfig_3.CValue = CType(276, Long)
        Me.EditConfig_3.Location = New System.Drawing.Point(12, 101)
        Me.EditConfig_3.Name = "EditConfig_3"
        Me.EditConfig_3.Size = New System.Drawing.Size(712, 29)
        Me.EditConfig_3.TabIndex = 3
        Me.EditConfig_4.CName = "开关转换间隔"
        Me.EditConfig_4.CNTScale = CType(1, Long)
        Me.EditConfig_4.CNumIncrement = 1
        Me.EditConfig_4.CNumMax = 99
        Me.EditConfig_4.CNumMin = 0
        Me.EditConfig_4.CNumPoint = 0
        Me.EditConfig_4.CRange = "(0-99)s"
        Me.EditConfig_4.CUnit = "s"
        Me.EditConfig_4.CValue = CType(10, Long)
        Me.EditConfig_4.Location = New System.Drawing.Point(12, 130)
        Me.EditConfig_4.Name = "EditConfig_4"
        Me.EditConfig_4.Size = New System.Drawing.Size(712, 29)
        Me.EditConfig_4.TabIndex = 4
        Me.Label5.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label5.Location = New System.Drawing.Point(12, 163)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(220, 20)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "市电不检测选项"
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(247, 162)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(200, 22)
        Me.ComboBox5.TabIndex = 6
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(823, 624)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_Mains"
        Me.Text = "Frm_Mains"
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_0 As UserControl.EditConfig_
    Friend WithEvents EditConfig_1 As UserControl.EditConfig_
    Friend WithEvents EditConfig_2 As UserControl.EditConfig_
    Friend WithEvents EditConfig_3 As UserControl.EditConfig_
    Friend WithEvents EditConfig_4 As UserControl.EditConfig_
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
End Class
