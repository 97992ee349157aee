<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Timer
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
        Me.EditConfig_6 = New UserControl.EditConfig_
        Me.EditConfig_7 = New UserControl.EditConfig_
        Me.EditConfig_9 = New UserControl.EditConfig_
        Me.EditConfig_10 = New UserControl.EditConfig_
        Me.EditConfig_11 = New UserControl.EditConfig_
        Me.EditConfig_12 = New UserControl.EditConfig_
        Me.EditConfig_13 = New UserControl.EditConfig_
        Me.EditConfig_14 = New UserControl.EditConfig_
        Me.EditConfig_15 = New UserControl.EditConfig_
        Me.EditConfig_16 = New UserControl.EditConfig_
        Me.EditConfig_17 = New UserControl.EditConfig_
        Me.EditConfig_18 = New UserControl.EditConfig_
        Me.EditConfig_19 = New UserControl.EditConfig_
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(27, 27)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(758, 432)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "定时器设置"
        Me.Panel1.Controls.Add(Me.EditConfig_19)
        Me.Panel1.Controls.Add(Me.EditConfig_18)
        Me.Panel1.Controls.Add(Me.EditConfig_17)
        Me.Panel1.Controls.Add(Me.EditConfig_16)
        Me.Panel1.Controls.Add(Me.EditConfig_15)
        Me.Panel1.Controls.Add(Me.EditConfig_14)
        Me.Panel1.Controls.Add(Me.EditConfig_13)
        Me.Panel1.Controls.Add(Me.EditConfig_12)
        Me.Panel1.Controls.Add(Me.EditConfig_11)
        Me.Panel1.Controls.Add(Me.EditConfig_10)
        Me.Panel1.Controls.Add(Me.EditConfig_9)
        Me.Panel1.Controls.Add(Me.EditConfig_7)
        Me.Panel1.Controls.Add(Me.EditConfig_6)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Panel1.ForeColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(3, 22)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(752, 407)
        Me.Panel1.TabIndex = 0
        Me.EditConfig_6.CName = "开机延时"
        Me.EditConfig_6.CNTScale = CType(1, Long)
        Me.EditConfig_6.CNumIncrement = 1
        Me.EditConfig_6.CNumMax = 3600
        Me.EditConfig_6.CNumMin = 0
        Me.EditConfig_6.CNumPoint = 0
        Me.EditConfig_6.CRange = "(0-3600)s"
        Me.EditConfig_6.CUnit = "s"
        Me.EditConfig_6.CValue = CType(1, Long)
        Me.EditConfig_6.Location = New System.Drawing.Point(12, 14)
        Me.EditConfig_6.Name = "EditConfig_6"
        Me.EditConfig_6.Size = New System.Drawing.Size(712, 29)
        Me.EditConfig_6.TabIndex = 0
        Me.EditConfig_7.CName = "停机延时"
        Me.EditConfig_7.CNTScale = CType(1, Long)
        Me.EditConfig_7.CNumIncrement = 1
        Me.EditConfig_7.CNumMax = 3600
        Me.EditConfig_7.CNumMin = 0
        Me.EditConfig_7.CNumPoint = 0
        Me.EditConfig_7.CRange = "(0-3600)s"
        Me.EditConfig_7.CUnit = "s"
        Me.EditConfig_7.CValue = CType(1, Long)
        Me.EditConfig_7.Location = New System.Drawing.Point(12, 43)
        Me.EditConfig_7.Name = "EditConfig_7"
        Me.EditConfig_7.Size = New System.Drawing.Size(712, 29)
        Me.EditConfig_7.TabIndex = 1
        Me.EditConfig_9.CName = "预热时间"
        Me.EditConfig_9.CNTScale = CType(1, Long)
        Me.EditConfig_9.CNumIncrement = 1
        Me.EditConfig_9.CNumMax = 300
        Me.EditConfig_9.CNumMin = 0
        Me.EditConfig_9.CNumPoint = 0
        Me.EditConfig_9.CRange = "(0-300)s"
        Me.EditConfig_9.CUnit = "s"
        Me.EditConfig_9.CValue = CType(0, Long)
        Me.EditConfig_9.Location = New System.Drawing.Point(12, 72)
        Me.EditConfig_9.Name = "EditConfig_9"
        Me.EditConfig_9.Size = New System.Drawing.Size(712, 29)
        Me.EditConfig_9.TabIndex = 2
        Me.EditConfig_10.CName = "起动时间"
        Me.EditConfig_10.CNTScale = CType(1, Long)
        Me.EditConfig_10.CNumIncrement = 1
        Me.EditConfig_10.CNumMax = 60
        Me.EditConfig_10.CNumMin = 3
        Me.EditConfig_10.CNumPoint = 0
        Me.EditConfig_10.CRange = "(3-60)s"
        Me.EditConfig_10.CUnit = "s"
        Me.EditConfig_10.CValue = CType(8, Long)
        Me.EditConfig_10.Location = New System.Drawing.Point(12, 101)
        Me.EditConfig_10.Name = "EditConfig_10"
        Me.EditConfig_10.Size = New System.Drawing.Size(712, 29)
        Me.EditConfig_10.TabIndex = 3
        Me.EditConfig_11.CName = "起动间隔时间"
        Me.EditConfig_11.CNTScale = CType(1, Long)
        Me.EditConfig_11.CNumIncrement = 1
        Me.EditConfig_11.CNumMax = 60
        Me.EditConfig_11.CNumMin = 3
        Me.EditConfig_11.CNumPoint = 0
        Me.EditConfig_11.CRange = "(3-60)s"
        Me.EditConfig_11.CUnit = "s"
        Me.EditConfig_11.CValue = CType(10, Long)
        Me.EditConfig_11.Location = New System.Drawing.Point(12, 130)
        Me.EditConfig_11.Name = "EditConfig_11"
        Me.EditConfig_11.Size = New System.Drawing.Size(712, 29)
        Me.EditConfig_11.TabIndex = 4
        Me.EditConfig_12.CName = "安全运行时间"
        Me.EditConfig_12.CNTScale = CType(1, Long)
        Me.EditConfig_12.CNumIncrement = 1
        Me.EditConfig_12.CNumMax = 60
        Me.EditConfig_12.CNumMin = 1
        Me.EditConfig_12.CNumPoint = 0
        Me.EditConfig_12.CRange = "(1-60)s"
        Me.EditConfig_12.CUnit = "s"
        Me.EditConfig_12.CValue = CType(10, Long)
        Me.EditConfig_12.Location = New System.Drawing.Point(12, 159)
        Me.EditConfig_12.Name = "EditConfig_12"
        Me.EditConfig_12.Size = New System.Drawing.Size(712, 29)
        Me.EditConfig_12.TabIndex = 5
        Me.EditConfig_13.CName = "开机怠速时间"
        Me.EditConfig_13.CNTScale = CType(1, Long)
        Me.EditConfig_13.CNumIncrement = 1
        Me.EditConfig_13.CNumMax = 3600
        Me.EditConfig_13.CNumMin = 0
        Me.EditConfig_13.CNumPoint = 0
        Me.EditConfig_13.CRange = "(0-3600)s"
        Me.EditConfig_13.CUnit = "s"
        Me.EditConfig_13.CValue = CType(0, Long)
        Me.EditConfig_13.Location = New System.Drawing.Point(12, 188)
        Me.EditConfig_13.Name = "EditConfig_13"
        Me.EditConfig_13.Size = New System.Drawing.Size(712, 29)
        Me.EditConfig_13.TabIndex = 6
        Me.EditConfig_14.CName = "高速暖机时间"
        Me.EditConfig_14.CNTScale = CType(1, Long)
        Me.EditConfig_14.CNumIncrement = 1
        Me.EditConfig_14.CNumMax = 3600
        Me.EditConfig_14.CNumMin = 0
        Me.EditConfig_14.CNumPoint = 0
        Me.EditConfig_14.CRange = "(0-3600)s"
        Me.EditConfig_14.CUnit = "s"
        Me.EditConfig_14.CValue = CType(10, Long)
        Me.EditConfig_14.Location = New System.Drawing.Point(12, 217)
        Me.EditConfig_14.Name = "EditConfig_14"
        Me.EditConfig_14.Size = New System.Drawing.Size(712, 29)
        Me.EditConfig_14.TabIndex = 7
        Me.EditConfig_15.CName = "高速散热时间"
        Me.EditConfig_15.CNTScale = CType(1, Long)
        Me.EditConfig_15.CNumIncrement = 1
        Me.EditConfig_15.CNumMax = 3600
        Me.EditConfig_15.CNumMin = 0
        Me.EditConfig_15.CNumPoint = 0
        Me.EditConfig_15.CRange = "(0-3600)s"
        Me.EditConfig_15.CUnit = "s"
        Me.EditConfig_15.CValue = CType(10, Long)
        Me.EditConfig_15.Location = New System.Drawing.Point(12, 246)
        Me.EditConfig_15.Name = "EditConfig_15"
        Me.EditConfig_15.Size = New System.Drawing.Size(712, 29)
        Me.EditConfig_15.TabIndex = 8
        Me.EditConfig_16.CName = "停机怠速时间"
        Me.EditConfig_16.CNTScale = CType(1, Long)
        Me.EditConfig_16.CNumIncrement = 1
        Me.EditConfig_16.CNumMax = 3600
        Me.EditConfig_16.CNumMin = 0
        Me.EditConfig_16.CNumPoint = 0
        Me.EditConfig_16.CRange = "(0-3600)s"
        Me.EditConfig_16.CUnit = "s"
        Me.EditConfig_16.CValue = CType(0, Long)
        Me.EditConfig_16.Location = New System.Drawing.Point(12, 275)
        Me.EditConfig_16.Name = "EditConfig_16"
        Me.EditConfig_16.Size = New System.Drawing.Size(712, 29)
        Me.EditConfig_16.TabIndex = 9
        Me.EditConfig_17.CName = "得电停机时间"
        Me.EditConfig_17.CNTScale = CType(1, Long)
        Me.EditConfig_17.CNumIncrement = 1
        Me.EditConfig_17.CNumMax = 120
        Me.EditConfig_17.CNumMin = 0
        Me.EditConfig_17.CNumPoint = 0
        Me.EditConfig_17.CRange = "(0-120)s"
        Me.EditConfig_17.CUnit = "s"
        Me.EditConfig_17.CValue = CType(20, Long)
        Me.EditConfig_17.Location = New System.Drawing.Point(12, 304)
        Me.EditConfig_17.Name = "EditConfig_17"
        Me.EditConfig_17.Size = New System.Drawing.Size(712, 29)
        Me.EditConfig_17.TabIndex = 10
        Me.EditConfig_18.CName = "机组停稳时间"
        Me.EditConfig_18.CNTScale = CType(1, Long)
        Me.EditConfig_18.CNumIncrement = 1
        Me.EditConfig_18.CNumMax = 120
        Me.EditConfig_18.CNumMin = 0
        Me.EditConfig_18.CNumPoint = 0
        Me.EditConfig_18.CRange = "(0-120)s"
        Me.EditConfig_18.CUnit = "s"
        Me.EditConfig_18.CValue = CType(0, Long)
        Me.EditConfig_18.Location = New System.Drawing.Point(12, 333)
        Me.EditConfig_18.Name = "EditConfig_18"
        Me.EditConfig_18.Size = New System.Drawing.Size(712, 29)
        Me.EditConfig_18.TabIndex = 11
        Me.EditConfig_19.CName = "合闸时间"
        Me.EditConfig_19.CNTScale = CType(1, Long)
        Me.EditConfig_19.CNumIncrement = 1
        Me.EditConfig_19.CNumMax = 20
        Me.EditConfig_19.CNumMin = 0
        Me.EditConfig_19.CNumPoint = 0
        Me.EditConfig_19.CRange = "(0-20)s"
        Me.EditConfig_19.CUnit = "s"
        Me.EditConfig_19.CValue = CType(0, Long)
        Me.EditConfig_19.Location = New System.Drawing.Point(12, 362)
        Me.EditConfig_19.Name = "EditConfig_19"
        Me.EditConfig_19.Size = New System.Drawing.Size(712, 29)
        Me.EditConfig_19.TabIndex = 12
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(823, 624)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_Timer"
        Me.Text = "Frm_Timer"
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_6 As UserControl.EditConfig_
    Friend WithEvents EditConfig_7 As UserControl.EditConfig_
    Friend WithEvents EditConfig_9 As UserControl.EditConfig_
    Friend WithEvents EditConfig_10 As UserControl.EditConfig_
    Friend WithEvents EditConfig_11 As UserControl.EditConfig_
    Friend WithEvents EditConfig_12 As UserControl.EditConfig_
    Friend WithEvents EditConfig_13 As UserControl.EditConfig_
    Friend WithEvents EditConfig_14 As UserControl.EditConfig_
    Friend WithEvents EditConfig_15 As UserControl.EditConfig_
    Friend WithEvents EditConfig_16 As UserControl.EditConfig_
    Friend WithEvents EditConfig_17 As UserControl.EditConfig_
    Friend WithEvents EditConfig_18 As UserControl.EditConfig_
    Friend WithEvents EditConfig_19 As UserControl.EditConfig_
End Class
