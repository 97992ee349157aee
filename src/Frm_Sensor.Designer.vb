<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Sensor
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

    '注意: 以下過程是 Windows 窗體設計器所需的
    '可用 Windows 窗體設計器修改它。
    '不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Sensor))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.EditConfig_12 = New UserControl.EditConfig_
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.EditConfig_2 = New UserControl.EditConfig_
        Me.EditConfig_1 = New UserControl.EditConfig_
        Me.EditConfig_13 = New UserControl.EditConfig_
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Name = "Panel1"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel2)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.EditConfig_12)
        Me.Panel2.Controls.Add(Me.Button2)
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.ComboBox1)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.ForeColor = System.Drawing.Color.Black
        Me.Panel2.Name = "Panel2"
        '
        'EditConfig_12
        '
        Me.EditConfig_12.CName = "水温过高停机值"
        Me.EditConfig_12.CNTScale = CType(1, Long)
        Me.EditConfig_12.CNumIncrement = 1
        Me.EditConfig_12.CNumMax = 140
        Me.EditConfig_12.CNumMin = 80
        Me.EditConfig_12.CNumPoint = 0
        Me.EditConfig_12.CNumRightMove = CType(20, Long)
        Me.EditConfig_12.CRange = "(80-140)°C"
        Me.EditConfig_12.CRangeRightMove = CType(0, Long)
        Me.EditConfig_12.CTrackMax = 140
        Me.EditConfig_12.CTrackMin = 80
        Me.EditConfig_12.CUnit = "°C"
        Me.EditConfig_12.CValue = CType(98, Long)
        Me.EditConfig_12.CView = "CView"
        Me.EditConfig_12.CViewStyle = UserControl.EditConfig_.CVType.CView
        resources.ApplyResources(Me.EditConfig_12, "EditConfig_12")
        Me.EditConfig_12.Name = "EditConfig_12"
        '
        'Button2
        '
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Image = Global.MGC120.My.Resources.Resources.openfolderHS
        Me.Button2.Name = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Image = Global.MGC120.My.Resources.Resources.曲线
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Name = "Label1"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox1, "ComboBox1")
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Name = "ComboBox1"
        '
        'Panel3
        '
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.Controls.Add(Me.GroupBox2)
        Me.Panel3.Name = "Panel3"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel4)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Button3)
        Me.Panel4.Controls.Add(Me.Button4)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.ComboBox2)
        resources.ApplyResources(Me.Panel4, "Panel4")
        Me.Panel4.ForeColor = System.Drawing.Color.Black
        Me.Panel4.Name = "Panel4"
        '
        'Button3
        '
        resources.ApplyResources(Me.Button3, "Button3")
        Me.Button3.ForeColor = System.Drawing.Color.Black
        Me.Button3.Image = Global.MGC120.My.Resources.Resources.openfolderHS
        Me.Button3.Name = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Image = Global.MGC120.My.Resources.Resources.曲线
        resources.ApplyResources(Me.Button4, "Button4")
        Me.Button4.Name = "Button4"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Name = "Label2"
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox2, "ComboBox2")
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Name = "ComboBox2"
        '
        'GroupBox3
        '
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Controls.Add(Me.Panel5)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.EditConfig_2)
        Me.Panel5.Controls.Add(Me.EditConfig_1)
        Me.Panel5.Controls.Add(Me.EditConfig_13)
        Me.Panel5.Controls.Add(Me.Button5)
        Me.Panel5.Controls.Add(Me.Button6)
        Me.Panel5.Controls.Add(Me.Label3)
        Me.Panel5.Controls.Add(Me.ComboBox3)
        resources.ApplyResources(Me.Panel5, "Panel5")
        Me.Panel5.ForeColor = System.Drawing.Color.Black
        Me.Panel5.Name = "Panel5"
        '
        'EditConfig_2
        '
        Me.EditConfig_2.CName = "液位低燃油泵输出"
        Me.EditConfig_2.CNTScale = CType(1, Long)
        Me.EditConfig_2.CNumIncrement = 1
        Me.EditConfig_2.CNumMax = 100
        Me.EditConfig_2.CNumMin = 0
        Me.EditConfig_2.CNumPoint = 0
        Me.EditConfig_2.CNumRightMove = CType(20, Long)
        Me.EditConfig_2.CRange = "(0-100)%"
        Me.EditConfig_2.CRangeRightMove = CType(0, Long)
        Me.EditConfig_2.CTrackMax = 100
        Me.EditConfig_2.CTrackMin = 0
        Me.EditConfig_2.CUnit = "%"
        Me.EditConfig_2.CValue = CType(25, Long)
        Me.EditConfig_2.CView = "CView"
        Me.EditConfig_2.CViewStyle = UserControl.EditConfig_.CVType.CView
        resources.ApplyResources(Me.EditConfig_2, "EditConfig_2")
        Me.EditConfig_2.Name = "EditConfig_2"
        '
        'EditConfig_1
        '
        Me.EditConfig_1.CName = "液位高油泵停止工作"
        Me.EditConfig_1.CNTScale = CType(1, Long)
        Me.EditConfig_1.CNumIncrement = 1
        Me.EditConfig_1.CNumMax = 100
        Me.EditConfig_1.CNumMin = 0
        Me.EditConfig_1.CNumPoint = 0
        Me.EditConfig_1.CNumRightMove = CType(20, Long)
        Me.EditConfig_1.CRange = "(0-100)%"
        Me.EditConfig_1.CRangeRightMove = CType(0, Long)
        Me.EditConfig_1.CTrackMax = 100
        Me.EditConfig_1.CTrackMin = 0
        Me.EditConfig_1.CUnit = "%"
        Me.EditConfig_1.CValue = CType(80, Long)
        Me.EditConfig_1.CView = "CView"
        Me.EditConfig_1.CViewStyle = UserControl.EditConfig_.CVType.CView
        resources.ApplyResources(Me.EditConfig_1, "EditConfig_1")
        Me.EditConfig_1.Name = "EditConfig_1"
        '
        'EditConfig_13
        '
        Me.EditConfig_13.CName = "液位过低警告值"
        Me.EditConfig_13.CNTScale = CType(1, Long)
        Me.EditConfig_13.CNumIncrement = 1
        Me.EditConfig_13.CNumMax = 200
        Me.EditConfig_13.CNumMin = 0
        Me.EditConfig_13.CNumPoint = 0
        Me.EditConfig_13.CNumRightMove = CType(20, Long)
        Me.EditConfig_13.CRange = "(0-200)%"
        Me.EditConfig_13.CRangeRightMove = CType(0, Long)
        Me.EditConfig_13.CTrackMax = 200
        Me.EditConfig_13.CTrackMin = 0
        Me.EditConfig_13.CUnit = "%"
        Me.EditConfig_13.CValue = CType(50, Long)
        Me.EditConfig_13.CView = "CView"
        Me.EditConfig_13.CViewStyle = UserControl.EditConfig_.CVType.CView
        resources.ApplyResources(Me.EditConfig_13, "EditConfig_13")
        Me.EditConfig_13.Name = "EditConfig_13"
        '
        'Button5
        '
        resources.ApplyResources(Me.Button5, "Button5")
        Me.Button5.ForeColor = System.Drawing.Color.Black
        Me.Button5.Image = Global.MGC120.My.Resources.Resources.openfolderHS
        Me.Button5.Name = "Button5"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Image = Global.MGC120.My.Resources.Resources.曲线
        resources.ApplyResources(Me.Button6, "Button6")
        Me.Button6.Name = "Button6"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Name = "Label3"
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox3, "ComboBox3")
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Name = "ComboBox3"
        '
        'Frm_Sensor
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_Sensor"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents EditConfig_12 As UserControl.EditConfig_
    Friend WithEvents EditConfig_13 As UserControl.EditConfig_
    Friend WithEvents EditConfig_2 As UserControl.EditConfig_
    Friend WithEvents EditConfig_1 As UserControl.EditConfig_
End Class
