Imports SmartGen

''' <summary>
''' Main window: on load it restores the stored settings into InitValue and the operator passwords,
''' fills the port list, hosts Frm_MDI and the shared caption and progress bar, and builds the
''' controller tree. Timer1 drives CurrentContr.Main_Cycle, and the Read and Write menus only raise
''' ComCmd flags that the cycle later acts on. Connect turns the timer on only after the port opens
''' and the module info reads. Changing the language relabels the menus and rebuilds the tree, and
''' closing saves InitValue back through SaveConfig.
''' </summary>
Public Class FrmMain

    Private Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The inverse of SaveConfig, so that closing keeps what was stored.
        InitValue(0) = IIf(My.Settings.ModName = "", "MGC320", My.Settings.ModName)
        ' InitValue slots are used by index: 0 model name, 1 language, 2 port, 3 to 5 the three
        ' passwords, 6 the Update setting.
        InitValue(1) = My.Settings.Languange
        InitValue(2) = My.Settings.COM
        InitValue(3) = My.Settings.Technician1
        InitValue(4) = My.Settings.Technician2
        InitValue(5) = My.Settings.Engineer
        InitValue(6) = My.Settings.Update
        ' OperatePW is indexed (row, column): both technician passwords share row 0, and the
        ' engineer's sits at row 1, column 0.
        OperatePW(0, 0) = InitValue(3)
        OperatePW(0, 1) = InitValue(4)
        OperatePW(1, 0) = InitValue(5)
        ' Val turns the stored text into the language index, and an empty or non-numeric setting
        ' gives 0.
        Common.Language = Val(InitValue(1))

        ComboPort.Items.AddRange(IO.Ports.SerialPort.GetPortNames())
        ' USB goes after the serial ports so that it can be picked like one of them.
        ComboPort.Items.Add("USB")
        ComboPort.SelectedItem = InitValue(2)

        ' Frm_MDI becomes a child control so it can fill Panel2. TopLevel must be False before it
        ' is added to another control, or the add fails.
        Frm_MDI.TopLevel = False
        Frm_MDI.IsMdiContainer = True
        Frm_MDI.Dock = DockStyle.Fill
        Panel2.Controls.Add(Frm_MDI)
        Frm_MDI.Show()
        ' The caption label and progress bar are shared objects in Common, so pages and
        ' BigConfig.WriteConfig can update them without a reference to this form.
        Common.TopLable.Dock = DockStyle.Top
        Common.TopLable.Height = 30
        Common.TopLable.Font = New Font("宋体", 12.0!, FontStyle.Bold)
        Panel2.Controls.Add(Common.TopLable)
        StatusStrip1.Items.Add(New ToolStripControlHost(Common.ProgressBar))

        ' The controller is built from the stored model name. LoadTree runs after Linguister, so
        ' the tree is filled in the language just set.
        CurrentContr = New MGC120(InitValue(0))
        Linguister()
        ShowStatus()
        CurrentContr.LoadTree(TreeView1)
    End Sub

    Private Sub FrmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Saving on close keeps the port and language picked since load.
        SaveConfig()
    End Sub

    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        ' This form only forwards tree selections; the controller decides what a node does.
        CurrentContr.TreeViewEvents(e)
    End Sub

    Private Sub MenuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuOpen.Click
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        Dim FileName As String = OpenFileDialog1.FileName
        Dim Done As Boolean
        ' Only .hgm files are loaded directly. Any other file is read whole as text and handed
        ' over for conversion. Both paths report failure by returning False, which shows the same
        ' message.
        If LCase(IO.Path.GetExtension(FileName)) = ".hgm" Then
            Done = CurrentContr.LoadFile(FileName)
        Else
            Done = CurrentContr.ConvertConfigFile(FileName, IO.File.ReadAllText(FileName))
        End If
        If Done = False Then MsgBox(Info(ParaSet.info_Text.打开文件失败), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
    End Sub

    Private Sub MenuSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuSaveAs.Click
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        If CurrentContr.SaveFile(SaveFileDialog1.FileName) = False Then MsgBox(Info(ParaSet.info_Text.保存文件失败), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
    End Sub

    Private Sub MenuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuExit.Click
        Me.Close()
    End Sub

    Private Sub ComboPort_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboPort.SelectedIndexChanged
        ' Only InitValue changes here. The port itself is opened by Connect.
        InitValue(2) = ComboPort.Text
    End Sub

    Private Sub MenuConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuConnect.Click
        ' The timer stops first so that no cycle runs while the port reopens. AndAlso skips the
        ' info read when the open fails, and the timer restarts only when both steps succeed.
        Timer1.Enabled = False
        If OpenCom() AndAlso ReadMoudleInfo() Then
            LblModule.Text = CurrentMonitorModuleName & " " & CurrentMonitorModuleVer
            Timer1.Enabled = True
        End If
        ' Status is refreshed either way, so a failed connect shows the link error.
        ShowStatus()
    End Sub

    ''' <summary>
    ''' Requests go out only while the cycle reads monitor data, so both are set.
    ''' </summary>
    Private Sub MenuRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuRead.Click
        ComCmd.ReadMonitorData = True
        ComCmd.RConfig = True
    End Sub

    Private Sub MenuWrite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuWrite.Click
        ComCmd.ReadMonitorData = True
        ComCmd.WConfig = True
    End Sub

    ''' <summary>
    ''' The timer stops while the cycle runs, so that a dialog of the cycle does not start another.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' While Com_Hold is set, the tick returns with the timer still running, so the cycle
        ' resumes on a later tick.
        If Common.Com_Hold Then Exit Sub
        Timer1.Enabled = False
        CurrentContr.Main_Cycle()
        Timer1.Enabled = True
        ShowStatus()
    End Sub

    Private Sub ShowStatus()
        ' A port error or a data error each show the link as failed.
        LblLink.Text = Info(IIf(Com_Err Or Common.ComData_Err, ParaSet.info_Text.通讯失败, ParaSet.info_Text.通讯正常))
        ' AlarmType is an offset from 正常 in info_Text, so 0 shows 正常 and 1 the entry after it. The
        ' alarm texts must follow 正常 in that enum, in AlarmType's order.
        LblAlarm.Text = Info(ParaSet.info_Text.正常 + AlarmType)
    End Sub

    Private Sub MenuLanguage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuSimpChinese.Click, MenuTradChinese.Click, MenuEnglish.Click
        ' The index is the clicked item's position in the menu. The three items must stay in the
        ' order of the culture array below; for example, the third item gives 2 and "en".
        Common.Language = MenuLanguage.DropDownItems.IndexOf(sender)
        InitValue(1) = CInt(Common.Language)
        changeLanguage({"zh-CN", "zh-TW", "en"}(Common.Language), Me)
        ' Menu texts, status texts and the tree are set from code, so they are redone after the
        ' culture changes.
        Linguister()
        ShowStatus()
        CurrentContr.LoadTree(TreeView1)
    End Sub

    Private Sub Linguister()
        ' Any language other than the two Chinese ones falls through to English.
        If Common.Language = Common._Language.SimpChinese Then
            MenuFile.Text = "文件"
            MenuOpen.Text = "打开"
            MenuSaveAs.Text = "另存为"
            MenuExit.Text = "退出"
            MenuLink.Text = "通讯"
            MenuConnect.Text = "连接"
            MenuRead.Text = "读取配置"
            MenuWrite.Text = "写入配置"
            MenuLanguage.Text = "语言"
        ElseIf Common.Language = Common._Language.TradChinese Then
            MenuFile.Text = "文件"
            MenuOpen.Text = "打開"
            MenuSaveAs.Text = "另存為"
            MenuExit.Text = "退出"
            MenuLink.Text = "通訊"
            MenuConnect.Text = "連接"
            MenuRead.Text = "讀取配置"
            MenuWrite.Text = "寫入配置"
            MenuLanguage.Text = "語言"
        Else
            MenuFile.Text = "File"
            MenuOpen.Text = "Open"
            MenuSaveAs.Text = "Save As"
            MenuExit.Text = "Exit"
            MenuLink.Text = "Link"
            MenuConnect.Text = "Connect"
            MenuRead.Text = "Read Configuration"
            MenuWrite.Text = "Write Configuration"
            MenuLanguage.Text = "Language"
        End If
    End Sub
End Class
