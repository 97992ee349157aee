<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Module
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
        Me.Label51 = New System.Windows.Forms.Label
        Me.ComboBox51 = New System.Windows.Forms.ComboBox
        Me.EditConfig_52 = New UserControl.EditConfig_
        Me.CheckBox53 = New System.Windows.Forms.CheckBox
        Me.EditConfig_53 = New UserControl.EditConfig_
        Me.EditConfig_65 = New UserControl.EditConfig_
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(27, 27)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(758, 200)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "模块设置"
        Me.Panel1.Controls.Add(Me.EditConfig_65)
        Me.Panel1.Controls.Add(Me.EditConfig_53)
        Me.Panel1.Controls.Add(Me.CheckBox53)
        Me.Panel1.Controls.Add(Me.EditConfig_52)
        Me.Panel1.Controls.Add(Me.ComboBox51)
        Me.Panel1.Controls.Add(Me.Label51)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Panel1.ForeColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(3, 22)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(752, 175)
        Me.Panel1.TabIndex = 0
        Me.Label51.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label51.Location = New System.Drawing.Point(12, 18)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(220, 20)
        Me.Label51.TabIndex = 0
        Me.Label51.Text = "上电模式选择"
        Me.ComboBox51.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox51.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox51.FormattingEnabled = True
        Me.ComboBox51.Location = New System.Drawing.Point(247, 17)
        Me.ComboBox51.Name = "ComboBox51"
        Me.ComboBox51.Size = New System.Drawing.Size(200, 22)
        Me.ComboBox51.TabIndex = 1
        Me.EditConfig_52.CName = "模块地址"
        Me.EditConfig_52.CNTScale = CType(1, Long)
        Me.EditConfig_52.CNumIncrement = 1
        Me.EditConfig_52.CNumMax = 254
        Me.EditConfig_52.CNumMin = 1
        Me.EditConfig_52.CNumPoint = 0
        Me.EditConfig_52.CRange = "(1-254)"
        Me.EditConfig_52.CUnit = ""
        Me.EditConfig_52.CValue = CType(1, Long)
        Me.EditConfig_52.Location = New System.Drawing.Point(12, 43)
        Me.EditConfig_52.Name = "EditConfig_52"
        Me.EditConfig_52.Size = New System.Drawing.Size(712, 29)
        Me.EditConfig_52.TabIndex = 2
        Me.CheckBox53.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.CheckBox53.Location = New System.Drawing.Point(12, 76)
        Me.CheckBox53.Name = "CheckBox53"
        Me.CheckBox53.Size = New System.Drawing.Size(220, 20)
        Me.CheckBox53.TabIndex = 3
        Me.CheckBox53.Text = "修改口令"
        Me.CheckBox53.UseVisualStyleBackColor = True
        Me.EditConfig_53.CName = "口令"
        Me.EditConfig_53.CNTScale = CType(1, Long)
        Me.EditConfig_53.CNumIncrement = 1
        Me.EditConfig_53.CNumMax = 9999
        Me.EditConfig_53.CNumMin = 0
        Me.EditConfig_53.CNumPoint = 0
        Me.EditConfig_53.CRange = "(0-9999)"
        Me.EditConfig_53.CUnit = ""
        Me.EditConfig_53.CValue = CType(318, Long)
        Me.EditConfig_53.Enabled = False
        Me.EditConfig_53.Location = New System.Drawing.Point(12, 101)
        Me.EditConfig_53.Name = "EditConfig_53"
        Me.EditConfig_53.Size = New System.Drawing.Size(712, 29)
        Me.EditConfig_53.TabIndex = 4
        Me.EditConfig_65.CName = "低功耗延时"
        Me.EditConfig_65.CNTScale = CType(1, Long)
        Me.EditConfig_65.CNumIncrement = 1
        Me.EditConfig_65.CNumMax = 3600
        Me.EditConfig_65.CNumMin = 0
        Me.EditConfig_65.CNumPoint = 0
        Me.EditConfig_65.CRange = "(0-3600)s"
        Me.EditConfig_65.CUnit = "s"
        Me.EditConfig_65.CValue = CType(0, Long)
        Me.EditConfig_65.Location = New System.Drawing.Point(12, 130)
        Me.EditConfig_65.Name = "EditConfig_65"
        Me.EditConfig_65.Size = New System.Drawing.Size(712, 29)
        Me.EditConfig_65.TabIndex = 5
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(823, 624)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_Module"
        Me.Text = "Frm_Module"
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents ComboBox51 As System.Windows.Forms.ComboBox
    Friend WithEvents EditConfig_52 As UserControl.EditConfig_
    Friend WithEvents CheckBox53 As System.Windows.Forms.CheckBox
    Friend WithEvents EditConfig_53 As UserControl.EditConfig_
    Friend WithEvents EditConfig_65 As UserControl.EditConfig_
End Class
