Imports Xunit
Imports MGC120

<Collection("App")>
Public Class LinkTests
    <Fact>
    Public Sub ReadConfigThenWriteConfigSendsOnlyChangedEntries()
        Dim dev As SmartGen.ModbusDevice = StandIn()
        Dim contr As New MGC120.MGC120("MGC320")
        ' Register 1000 + i holds 500 + i, so 过流延时 at 1037 reads as 537 in both IndataValue and
        ' ModValue.
        For i As Integer = 0 To 70
            dev.Holding(1000 + i) = 500 + i
        Next
        Assert.True(BigConfig_1000.ReadConfig())
        Assert.Equal(537, BigConfig_1000.ConfigList(Config_1000.过流延时).IndataValue)
        Assert.Equal(537, BigConfig_1000.ConfigList(Config_1000.过流延时).ModValue)
        ' The device changes 1030 behind the program; because it stays 9 after WriteConfig, only
        ' entries whose IndataValue differs from the value read are sent.
        dev.Holding(1030) = 9
        BigConfig_1000.ConfigList(Config_1000.过流延时).IndataValue = 61
        BigConfig_1000.ConfigList(Config_1000.口令).IndataValue = 4321
        ' 口令 at 1053 is changed as well, but it stays 553 until the password flag is set.
        IFWriteContrPassword = False
        Assert.True(BigConfig_1000.WriteConfig(0, 10))
        Assert.Equal(61, CInt(dev.Holding(1037)))
        Assert.Equal(9, CInt(dev.Holding(1030)))
        Assert.Equal(553, CInt(dev.Holding(1053)))
        IFWriteContrPassword = True
        Assert.True(BigConfig_1000.WriteConfig(0, 10))
        Assert.Equal(4321, CInt(dev.Holding(1053)))
        IFWriteContrPassword = False
    End Sub

    <Fact>
    Public Sub ReadAndWriteReportAFailedLink()
        Dim dev As SmartGen.ModbusDevice = StandIn()
        Dim contr As New MGC120.MGC120("MGC320")
        dev.Holding(1037) = 5
        ' With Com_Err set, both calls must fail: the table keeps 60 rather than the device's 5,
        ' and 1036 stays 0 despite the edit to 99.
        SmartGen.Common.Com_Err = True
        BigConfig_1000.ConfigList(Config_1000.过流百分比).IndataValue = 99
        Assert.False(BigConfig_1000.ReadConfig())
        Assert.False(BigConfig_1000.WriteConfig(0, 10))
        SmartGen.Common.Com_Err = False
        Assert.Equal(60, BigConfig_1000.ConfigList(Config_1000.过流延时).IndataValue)
        Assert.Equal(0, CInt(dev.Holding(1036)))
    End Sub

    <Fact>
    Public Sub LongReadArrivesWholeThroughSeveralRequests()
        Dim dev As SmartGen.ModbusDevice = StandIn()
        For i As Integer = 0 To 199
            dev.Holding(2000 + i) = i * 3
        Next
        ' YzCode is cleared first and expected to be 3 after the 200-register read, which must
        ' deliver all 200 values in order.
        SmartGen.Common.YzCode = 0
        Assert.True(ReadWriteData(0, 3, 2000, 200))
        Assert.Equal(200, InData.Length)
        For i As Integer = 0 To 199
            Assert.Equal(i * 3, CInt(InData(i)))
        Next
        Assert.Equal(3, CInt(SmartGen.Common.YzCode))
    End Sub
End Class
