Imports Xunit
Imports MGC120
Imports SmartGen

''' <summary>
''' Joining the xUnit "App" collection keeps these tests from running in parallel with each other,
''' since they all share the default FrmMain instance, My.Settings and the module-level arrays.
''' </summary>
<Collection("App")>
Public Class StartTests
    ''' <summary>The main window closed for good; the shared label and bar are kept for the next start.</summary>
    Private Sub Shut()
        Dim main As FrmMain = Global.MGC120.My.MyProject.Forms.FrmMain
        ' The shared label is taken out of Panel2 before Close, so it is not disposed along with
        ' the form's controls.
        main.Panel2.Controls.Remove(Common.TopLable)
        ' The bar sits at status index 3; the Count guard covers a form where it was never added.
        If main.StatusStrip1.Items.Count > 3 Then main.StatusStrip1.Items.RemoveAt(3)
        main.Close()
        ' Assigning Nothing to the My.Forms default instance means the next access to FrmMain
        ' builds a new form, which Start relies on.
        Global.MGC120.My.MyProject.Forms.FrmMain = Nothing
    End Sub

    Private Function Start() As FrmMain
        Global.MGC120.My.MyProject.Forms.FrmMain.Show()
        Return Global.MGC120.My.MyProject.Forms.FrmMain
    End Function

    <Fact>
    Public Sub StartGivesTheTreeOfTheStoredModel()
        ' Shut comes first so that Start loads a fresh form that reads the settings set below.
        Shut()
        Global.MGC120.My.Settings.Languange = "2"
        Global.MGC120.My.Settings.ModName = "MGC310"
        Dim main As FrmMain = Start()
        Assert.Equal("MGC310", main.Label1.Text)
        ' Find with searchAllChildren True searches the whole tree, so an empty result means no
        ' Mains node exists at any depth for MGC310.
        Assert.Empty(main.TreeView1.Nodes.Find("Mains", True))
        Assert.Equal("Module Settings", main.TreeView1.Nodes("Config").Nodes("Module").Text)
        Assert.IsType(Of Frm_Module)(Common.fr)
        Shut()
        Global.MGC120.My.Settings.ModName = ""
        main = Start()
        Assert.Equal({"MGC320", "MGC320"}, {main.Label1.Text, InitValue(0)})
        Assert.Single(main.TreeView1.Nodes.Find("Mains", True))
        ' Switching language relabels the existing tree nodes and also changes InitValue(1), which
        ' reads "0" afterwards.
        main.MenuSimpChinese.PerformClick()
        Assert.Equal("市电", main.TreeView1.Nodes("Config").Nodes("Mains").Text)
        Assert.Equal("0", InitValue(1))
    End Sub

    <Fact>
    Public Sub SettingsSurviveSaveConfigAndANewStart()
        Shut()
        Dim values() As String = {"MGC310", "2", "USB", "11", "22", "33", "1"}
        values.CopyTo(InitValue, 0)
        OperatePW(0, 0) = "11" : OperatePW(0, 1) = "22" : OperatePW(1, 0) = "33"
        SaveConfig()
        ' Reload drops any unsaved in-memory settings, so Start can only see what SaveConfig
        ' stored.
        Global.MGC120.My.Settings.Reload()
        ' Clearing InitValue and OperatePW(0, 0) proves that the values asserted next were
        ' restored by Start.
        Array.Clear(InitValue, 0, 7)
        OperatePW(0, 0) = ""
        Start()
        Assert.Equal(values, InitValue)
        Assert.Equal("11", OperatePW(0, 0))
        Assert.Equal("33", OperatePW(1, 0))
        Assert.Equal(Common._Language.English, Common.Language)
        Shut()
        Global.MGC120.My.Settings.Reload()
        Assert.Equal("MGC310", Global.MGC120.My.Settings.ModName)
        ' OperatePW(0, 1) = "22" was saved as Technician2.
        Assert.Equal("22", Global.MGC120.My.Settings.Technician2)
        ' Resetting ModName makes later starts fall back to MGC320.
        Global.MGC120.My.Settings.ModName = ""
    End Sub

    Private Sub PutText(ByVal dev As ModbusDevice, ByVal first As Integer, ByVal words As Integer, ByVal text As String)
        ' Each word holds two characters, the first in the low byte. For example, "V1.2" padded to
        ' 10 characters gives a first word of 86 Or (49 << 8) = 12630.
        text = text.PadRight(words * 2)
        For i As Integer = 0 To words - 1
            dev.Input(first + i) = AscW(text(2 * i)) Or (AscW(text(2 * i + 1)) << 8)
        Next
    End Sub

    <Fact>
    Public Sub ConnectThenReadConfigurationShowsOnTheOpenPage()
        Dim dev As ModbusDevice = StandIn()
        Dim page As Frm_Loads = OpenPage("Load")
        Dim main As FrmMain = Global.MGC120.My.MyProject.Forms.FrmMain
        PutText(dev, 0, 10, "MGC320")
        PutText(dev, 10, 5, "V1.2")
        For i As Integer = 0 To 70
            ' Register 1000 + i reads 100 + i, so 1035 gives 135 for EditConfig_17 and 1070 gives
            ' 170 for EditConfig_4.
            dev.Holding(1000 + i) = 100 + i
        Next
        dev.Holding(1038) = 1
        dev.Holding(1106 + 31) = 4321
        main.ComboPort.SelectedItem = "USB"
        main.MenuConnect.PerformClick()
        ' With the timer stopped, polling advances only when the test calls Cycle.
        main.Timer1.Enabled = False
        Assert.Equal("MGC320 V1.2", main.LblModule.Text)
        WorkNum = 0
        CurrentContr.Main_Cycle()
        main.MenuRead.PerformClick()
        Dim seen As List(Of String) = Cycle(Function() ComCmd.RConfig)
        Assert.False(ComCmd.RConfig)
        Assert.Equal(135, page.EditConfig_17.CValue)
        Assert.Equal(1, page.ComboBox1.SelectedIndex)
        Assert.Equal(170, page.EditConfig_4.CValue)
        Assert.Equal(4321, BigConfig_1106.ConfigList(Config_1106.油压第8个点Y).IndataValue)
        Assert.Contains(seen, Function(s) s.EndsWith(":" & Info(ParaSet.info_Text.提示)))
    End Sub

    ''' <summary>An answer for InPW: types the number and presses OK.</summary>
    Private Function Typing(ByVal number As String) As Action(Of Windows.Forms.Form)
        Return Sub(f)
                   CType(f, InPW).TextBox1.Text = number
                   CType(f, InPW).Button1.PerformClick()
               End Sub
    End Function

    <Fact>
    Public Sub WriteConfigurationAsksTheModulePasswordAndWritesTheChanges()
        Dim dev As ModbusDevice = StandIn()
        Dim page As Frm_Loads = OpenPage("Load")
        Dim main As FrmMain = Global.MGC120.My.MyProject.Forms.FrmMain
        dev.Holding(1053) = 1234
        IFWriteContrPassword = False
        page.EditConfig_17.CValue = 777
        WorkNum = 0
        CurrentContr.Main_Cycle()
        main.MenuWrite.PerformClick()
        ' The wrong password "318" stops the write after the InPW dialog, so register 1035 keeps
        ' its 0.
        Dim seen As List(Of String) = Cycle(Function() ComCmd.WConfig, Typing("318"))
        Assert.Equal(1, seen.Count)
        Assert.StartsWith("InPW", seen(0))
        Assert.Equal(0, CInt(dev.Holding(1035)))
        main.MenuWrite.PerformClick()
        ' The password matching register 1053 lets the write through, and a second form is shown
        ' after InPW.
        seen = Cycle(Function() ComCmd.WConfig, Typing("1234"))
        Assert.Equal(2, seen.Count)
        Assert.Equal(777, CInt(dev.Holding(1035)))
        Assert.Equal(20, CInt(dev.Holding(1017)))
        Assert.Equal(1234, CInt(dev.Holding(1053)))
        Assert.Equal(140, CInt(dev.Holding(1106 + 15)))
    End Sub
End Class
