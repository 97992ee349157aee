Imports Xunit
Imports MGC120

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

<Collection("App")>
Public Class FileTests
    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own empty directory under
    ''' the temp path, named by a new GUID.
    ''' </summary>
    Private ReadOnly Dir As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "mgc120-" & Guid.NewGuid().ToString("N"))).FullName

    Public Sub New()
        SmartGen.Common.fr.Close()
        SmartGen.Common.fr = New Windows.Forms.Form
    End Sub

    <Fact>
    Public Sub SaveThenLoadGivesBackAllFourBlocks()
        Dim contr As New MGC120.MGC120("MGC320")
        Dim path As String = IO.Path.Combine(Dir, "round.HGM")
        ' One entry in each of the four blocks, and the password flag, get values that the load
        ' must bring back.
        BigConfig_1000.ConfigList(Config_1000.过流延时).IndataValue = 77
        BigConfig_1063.ConfigList(Config_1063.保留70).IndataValue = 55
        BigConfig_2000.ConfigList(Adjust.IB系数).IndataValue = 987
        BigConfig_1106.ConfigList(Config_1106.油压第3个点Y).IndataValue = 345
        IFWriteContrPassword = True
        Assert.True(contr.SaveFile(path))
        contr = New MGC120.MGC120("MGC320")
        ' The flag is cleared before loading, so the True checked afterwards can only come from
        ' the file.
        IFWriteContrPassword = False
        Assert.True(contr.LoadFile(path))
        Assert.Equal(77, BigConfig_1000.ConfigList(Config_1000.过流延时).IndataValue)
        Assert.Equal(55, BigConfig_1063.ConfigList(Config_1063.保留70).IndataValue)
        Assert.Equal(987, BigConfig_2000.ConfigList(Adjust.IB系数).IndataValue)
        Assert.Equal(345, BigConfig_1106.ConfigList(Config_1106.油压第3个点Y).IndataValue)
        Assert.True(IFWriteContrPassword)
        IFWriteContrPassword = False
    End Sub

    <Fact>
    Public Sub SaveAndLoadRefuseBadNamesAndFiles()
        Dim contr As New MGC120.MGC120("MGC320")
        ' A name with nothing before ".hgm" and one with another extension are both refused, with
        ' no file written; "round.HGM" above shows the extension is matched regardless of case.
        Assert.False(contr.SaveFile(".hgm"))
        Assert.False(contr.SaveFile(IO.Path.Combine(Dir, "x.xml")))
        Assert.Empty(IO.Directory.GetFiles(Dir))
        Dim path As String = IO.Path.Combine(Dir, "nopw.hgm")
        IO.File.WriteAllText(path, "<Controller><Config><Config_1000><N0001 Value=""3""/></Config_1000></Config></Controller>")
        ' The file holds only one Config_1000 entry; LoadFile must refuse it and leave entry 0 at
        ' 10, not 3.
        Assert.False(contr.LoadFile(path))
        Assert.Equal(10, BigConfig_1000.ConfigList(0).IndataValue)
    End Sub

    <Fact>
    Public Sub ConvertConfigFileWritesTheFirstFreeNumberedFile()
        Dim contr As New MGC120.MGC120("MGC320")
        ' The old format is a 10-character header, then 103 five-character fields, field k holding
        ' 1000 + k, so each assert below shows where a field lands.
        Dim text As String = "OLDFILE   "
        For k As Integer = 0 To 102
            text &= (1000 + k).ToString().PadLeft(5)
        Next
        ' With old_1.hgm taken, the converted file must come out as old_2.hgm.
        IO.File.WriteAllText(IO.Path.Combine(Dir, "old_1.hgm"), "")
        Assert.True(contr.ConvertConfigFile(IO.Path.Combine(Dir, "old.txt"), text))
        contr = New MGC120.MGC120("MGC320")
        Assert.True(contr.LoadFile(IO.Path.Combine(Dir, "old_2.hgm")))
        ' Field 70 lands on Config_1000 entry 70, fields 63 and 74 on Config_1063 entries 0 and
        ' 11, and fields 75 and 102 on the 2000 block's entries 0 and 27.
        Assert.Equal(1000 + 70, BigConfig_1000.ConfigList(70).IndataValue)
        Assert.Equal(1000 + 63, BigConfig_1063.ConfigList(0).IndataValue)
        Assert.Equal(1000 + 74, BigConfig_1063.ConfigList(11).IndataValue)
        Assert.Equal(1000 + 75, BigConfig_2000.ConfigList(0).IndataValue)
        Assert.Equal(1000 + 102, BigConfig_2000.ConfigList(27).IndataValue)
    End Sub
End Class
