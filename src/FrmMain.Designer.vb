<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain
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
        Me.components = New System.ComponentModel.Container
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.MenuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuOpen = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuSaveAs = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuLink = New System.Windows.Forms.ToolStripMenuItem
        Me.ComboPort = New System.Windows.Forms.ToolStripComboBox
        Me.MenuConnect = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuRead = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuWrite = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuLanguage = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuSimpChinese = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuTradChinese = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuEnglish = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.LblLink = New System.Windows.Forms.ToolStripStatusLabel
        Me.LblAlarm = New System.Windows.Forms.ToolStripStatusLabel
        Me.LblModule = New System.Windows.Forms.ToolStripStatusLabel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TreeView1 = New System.Windows.Forms.TreeView
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuFile, Me.MenuLink, Me.MenuLanguage})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1024, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'MenuFile
        '
        Me.MenuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuOpen, Me.MenuSaveAs, Me.MenuExit})
        Me.MenuFile.Name = "MenuFile"
        Me.MenuFile.Text = "文件"
        '
        'MenuOpen
        '
        Me.MenuOpen.Name = "MenuOpen"
        Me.MenuOpen.Text = "打开"
        '
        'MenuSaveAs
        '
        Me.MenuSaveAs.Name = "MenuSaveAs"
        Me.MenuSaveAs.Text = "另存为"
        '
        'MenuExit
        '
        Me.MenuExit.Name = "MenuExit"
        Me.MenuExit.Text = "退出"
        '
        'MenuLink
        '
        Me.MenuLink.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ComboPort, Me.MenuConnect, Me.MenuRead, Me.MenuWrite})
        Me.MenuLink.Name = "MenuLink"
        Me.MenuLink.Text = "通讯"
        '
        'ComboPort
        '
        Me.ComboPort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboPort.Name = "ComboPort"
        '
        'MenuConnect
        '
        Me.MenuConnect.Name = "MenuConnect"
        Me.MenuConnect.Text = "连接"
        '
        'MenuRead
        '
        Me.MenuRead.Name = "MenuRead"
        Me.MenuRead.Text = "读取配置"
        '
        'MenuWrite
        '
        Me.MenuWrite.Name = "MenuWrite"
        Me.MenuWrite.Text = "写入配置"
        '
        'MenuLanguage
        '
        Me.MenuLanguage.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuSimpChinese, Me.MenuTradChinese, Me.MenuEnglish})
        Me.MenuLanguage.Name = "MenuLanguage"
        Me.MenuLanguage.Text = "语言"
        '
        'MenuSimpChinese
        '
        Me.MenuSimpChinese.Name = "MenuSimpChinese"
        Me.MenuSimpChinese.Text = "简体中文"
        '
        'MenuTradChinese
        '
        Me.MenuTradChinese.Name = "MenuTradChinese"
        Me.MenuTradChinese.Text = "繁體中文"
        '
        'MenuEnglish
        '
        Me.MenuEnglish.Name = "MenuEnglish"
        Me.MenuEnglish.Text = "English"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LblLink, Me.LblAlarm, Me.LblModule})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 706)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1024, 22)
        Me.StatusStrip1.TabIndex = 3
        '
        'LblLink
        '
        Me.LblLink.Name = "LblLink"
        Me.LblLink.Size = New System.Drawing.Size(120, 17)
        '
        'LblAlarm
        '
        Me.LblAlarm.Name = "LblAlarm"
        Me.LblAlarm.Size = New System.Drawing.Size(120, 17)
        '
        'LblModule
        '
        Me.LblModule.Name = "LblModule"
        Me.LblModule.Size = New System.Drawing.Size(200, 17)
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TreeView1)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 24)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(200, 682)
        Me.Panel1.TabIndex = 1
        '
        'TreeView1
        '
        Me.TreeView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView1.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.TreeView1.HideSelection = False
        Me.TreeView1.Location = New System.Drawing.Point(0, 30)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Size = New System.Drawing.Size(200, 652)
        Me.TreeView1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 30)
        Me.Label1.TabIndex = 0
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(200, 24)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(824, 682)
        Me.Panel2.TabIndex = 2
        '
        'Timer1
        '
        Me.Timer1.Interval = 200
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "*.hgm|*.hgm|*.*|*.*"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "*.hgm|*.hgm"
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 680)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "FrmMain"
        Me.Text = "MGC120"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MenuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSaveAs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuLink As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComboPort As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents MenuConnect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuRead As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuWrite As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuLanguage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSimpChinese As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuTradChinese As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuEnglish As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents LblLink As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblAlarm As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblModule As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
End Class
