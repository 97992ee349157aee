<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Engine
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
        Me.EditConfig_8 = New UserControl.EditConfig_
        Me.EditConfig_42 = New UserControl.EditConfig_
        Me.Label54 = New System.Windows.Forms.Label
        Me.ComboBox54 = New System.Windows.Forms.ComboBox
        Me.EditConfig_56 = New UserControl.EditConfig_
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(27, 27)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(758, 171)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "发动机设置"
        Me.Panel1.Controls.Add(Me.EditConfig_56)
        Me.Panel1.Controls.Add(Me.ComboBox54)
        Me.Panel1.Controls.Add(Me.Label54)
        Me.Panel1.Controls.Add(Me.EditConfig_42)
        Me.Panel1.Controls.Add(Me.EditConfig_8)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Panel1.ForeColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(3, 22)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(752, 146)
        Me.Panel1.TabIndex = 0
        Me.EditConfig_8.CName = "起动次数"
        Me.EditConfig_8.CNTScale = CType(1, Long)
        Me.EditConfig_8.CNumIncrement = 1
        Me.EditConfig_8.CNumMax = 10
        Me.EditConfig_8.CNumMin = 1
        Me.EditConfig_8.CNumPoint = 0
        Me.EditConfig_8.CRange = "(1-10)"
        Me.EditConfig_8.CUnit = ""
        Me.EditConfig_8.CValue = CType(3, Long)
        Me.EditConfig_8.Location = New System.Drawing.Point(12, 14)
        Me.EditConfig_8.Name = "EditConfig_8"
        Me.EditConfig_8.Size = New System.Drawing.Size(712, 29)
        Me.EditConfig_8.TabIndex = 0
        Me.EditConfig_42.CName = "燃油时间"
        Me.EditConfig_42.CNTScale = CType(1, Long)
        Me.EditConfig_42.CNumIncrement = 1
        Me.EditConfig_42.CNumMax = 60
        Me.EditConfig_42.CNumMin = 0
        Me.EditConfig_42.CNumPoint = 0
        Me.EditConfig_42.CRange = "(0-60)s"
        Me.EditConfig_42.CUnit = "s"
        Me.EditConfig_42.CValue = CType(1, Long)
        Me.EditConfig_42.Location = New System.Drawing.Point(12, 43)
        Me.EditConfig_42.Name = "EditConfig_42"
        Me.EditConfig_42.Size = New System.Drawing.Size(712, 29)
        Me.EditConfig_42.TabIndex = 1
        Me.Label54.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.Label54.Location = New System.Drawing.Point(12, 76)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(220, 20)
        Me.Label54.TabIndex = 2
        Me.Label54.Text = "起动成功条件"
        Me.ComboBox54.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox54.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.ComboBox54.FormattingEnabled = True
        Me.ComboBox54.Location = New System.Drawing.Point(247, 75)
        Me.ComboBox54.Name = "ComboBox54"
        Me.ComboBox54.Size = New System.Drawing.Size(200, 22)
        Me.ComboBox54.TabIndex = 3
        Me.EditConfig_56.CName = "起动成功时发电频率"
        Me.EditConfig_56.CNTScale = CType(10, Long)
        Me.EditConfig_56.CNumIncrement = 0.1
        Me.EditConfig_56.CNumMax = 30
        Me.EditConfig_56.CNumMin = 10
        Me.EditConfig_56.CNumPoint = 1
        Me.EditConfig_56.CRange = "(10.0-30.0)Hz"
        Me.EditConfig_56.CUnit = "Hz"
        Me.EditConfig_56.CValue = CType(140, Long)
        Me.EditConfig_56.Location = New System.Drawing.Point(12, 101)
        Me.EditConfig_56.Name = "EditConfig_56"
        Me.EditConfig_56.Size = New System.Drawing.Size(712, 29)
        Me.EditConfig_56.TabIndex = 4
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(823, 624)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_Engine"
        Me.Text = "Frm_Engine"
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_8 As UserControl.EditConfig_
    Friend WithEvents EditConfig_42 As UserControl.EditConfig_
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents ComboBox54 As System.Windows.Forms.ComboBox
    Friend WithEvents EditConfig_56 As UserControl.EditConfig_
End Class
