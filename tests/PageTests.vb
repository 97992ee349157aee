Imports System.Windows.Forms
Imports Xunit
Imports MGC120

<Collection("App")>
Public Class PageTests
    ' A page's EditConfig_n or ComboBoxn shows Config_1000 entry n.
    Private Shared Property Shown(ByVal f As Form, ByVal n As Integer) As Integer
        Get
            Dim c As Control = Ctl(f, n)
            If TypeOf c Is ComboBox Then Return CType(c, ComboBox).SelectedIndex
            Return CType(c, Global.UserControl.EditConfig_).CValue
        End Get
        Set(ByVal v As Integer)
            Dim c As Control = Ctl(f, n)
            If TypeOf c Is ComboBox Then CType(c, ComboBox).SelectedIndex = v Else CType(c, Global.UserControl.EditConfig_).CValue = v
        End Set
    End Property

    Private Shared Function Ctl(ByVal f As Form, ByVal n As Integer) As Control
        ' Single throws unless the page, searched through nested containers, has exactly one
        ' control for entry n: EditConfig_n or ComboBoxn.
        Return f.Controls.Find("EditConfig_" & n, True).Concat(f.Controls.Find("ComboBox" & n, True)).Single()
    End Function

    ' A value in range, other than the default and different for each entry of a page.
    Private Shared Function Pick(ByVal f As Form, ByVal n As Integer, ByVal k As Integer) As Integer
        Dim c As Control = Ctl(f, n)
        ' For a combo, k steps through the items from the entry's InitValue: with 3 items and
        ' InitValue 0, k = 1 gives 1 and k = 2 gives 2.
        If TypeOf c Is ComboBox Then Return (BigConfig_1000.ConfigList(n).InitValue + k) Mod CType(c, ComboBox).Items.Count
        Dim e As Global.UserControl.EditConfig_ = c
        ' For an edit box, the pick counts down from CNumMax × CNTScale by n + k − 1: a top of 100
        ' gives 95 for entry 5 with k = 1 and 94 with k = 2, so entries and passes all differ.
        Return CInt(e.CNumMax * e.CNTScale) - n - k + 1
    End Function

    ' Loads the tables into the open page as LoadFile does.
    Private Shared Sub Reload(ByVal f As Form)
        ' The page must refill its controls from the tables when Enabled toggles with
        ' ReadValueFlag set; clearing the flag afterwards keeps later toggles from doing so.
        ReadValueFlag = True
        f.Enabled = False
        f.Enabled = True
        ReadValueFlag = False
    End Sub

    ''' <summary>
    ''' Opens the page of key; each entry must show the table on open and after a reload, and an
    ''' edit of each must reach the table when the page closes. No error box may appear.
    ''' </summary>
    Private Shared Sub RoundTrip(ByVal key As String, ByVal ParamArray entries() As Integer)
        ' Any dialog seen during the round trip, such as an error box, makes the list non-empty
        ' and fails the test.
        Assert.Empty(Answering(Sub()
                                   Dim f As Form = OpenPage(key)
                                   Dim table As List(Of Config) = BigConfig_1000.ConfigList
                                   For Each n As Integer In entries
                                       Assert.Equal(table(n).IndataValue, Shown(f, n))
                                       ' The table changes behind the open page, so only the
                                       ' reload can bring the k = 1 picks onto the controls.
                                       table(n).IndataValue = Pick(f, n, 1)
                                   Next
                                   Reload(f)
                                   Dim want As New List(Of Integer)
                                   For Each n As Integer In entries
                                       Assert.Equal(Pick(f, n, 1), Shown(f, n))
                                       want.Add(Pick(f, n, 2))
                                       ' The k = 2 picks are set on the controls only, so closing
                                       ' the page is what must copy them into the table.
                                       Shown(f, n) = want.Last()
                                   Next
                                   f.Close()
                                   Assert.Equal(want, entries.Select(Function(n) table(n).IndataValue))
                               End Sub))
    End Sub

    Private Shared Function Num(ByVal e As Global.UserControl.EditConfig_) As Decimal
        ' Reads the number the inner NumericUpDown shows, rather than CValue.
        Return e.Controls.OfType(Of NumericUpDown)().Single().Value
    End Function

    <Fact>
    Public Sub ModulePageKeepsItsEntriesAndThePasswordFlag()
        IFWriteContrPassword = False
        RoundTrip("Module", 51, 52, 53, 65)
        Try
            Dim f As Frm_Module = OpenPage("Module")
            Assert.False(f.CheckBox53.Checked)
            Assert.False(f.EditConfig_53.Enabled)
            ' Ticking CheckBox53 must set the shared password flag and enable entry 53's box; a
            ' reload with the flag cleared must undo both.
            f.CheckBox53.Checked = True
            Assert.True(IFWriteContrPassword)
            Assert.True(f.EditConfig_53.Enabled)
            IFWriteContrPassword = False
            Reload(f)
            Assert.False(f.CheckBox53.Checked)
            Assert.False(f.EditConfig_53.Enabled)
            f.Close()
        Finally
            ' The flag is shared with the file and link tests, so it is cleared even when an
            ' assert fails.
            IFWriteContrPassword = False
        End Try
    End Sub

    <Fact>
    Public Sub MainsPageKeepsItsEntries()
        RoundTrip("Mains", 0, 1, 2, 3, 4, 5)
    End Sub

    <Fact>
    Public Sub GensPageKeepsItsEntriesAndShowsHertzInTenths()
        Dim f As Frm_Gens = OpenPage("Gens")
        ' These are checked before RoundTrip changes the entries, so they are the values shown on
        ' the first open.
        Assert.Equal(45D, Num(f.EditConfig_26))
        Assert.Equal(57D, Num(f.EditConfig_27))
        RoundTrip("Gens", 20, 21, 22, 23, 26, 27, 28, 29, 59)
    End Sub

    <Fact>
    Public Sub TimerPageKeepsItsEntries()
        RoundTrip("Timer", 6, 7, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19)
    End Sub

    <Fact>
    Public Sub EnginePageKeepsItsEntriesAndShowsHertzInTenths()
        Dim f As Frm_Engine = OpenPage("Engine")
        Assert.Equal(14D, Num(f.EditConfig_56))
        RoundTrip("Engine", 8, 42, 54, 56)
    End Sub

    <Fact>
    Public Sub InputAndSensorPagesSpeakEnglish()
        Dim lang As SmartGen.Common._Language = SmartGen.Common.Language
        SmartGen.Common.Language = SmartGen.Common._Language.English
        Try
            Dim f As Frm_Input = OpenPage("Input")
            Assert.Equal({"Emergency Stop Input", "Remote Start Input", "Oil Pressure Input"}, {f.CheckBox1.Text, f.CheckBox2.Text, f.CheckBox3.Text})
            Dim s As Frm_Sensor = OpenPage("Sensor")
            ' The four boxes must get four different English names.
            Assert.Equal(4, {s.EditConfig_12, s.EditConfig_13, s.EditConfig_1, s.EditConfig_2}.Select(Function(e) e.CName).Distinct().Count())
        Finally
            SmartGen.Common.Language = lang
        End Try
    End Sub

    <Fact>
    Public Sub OutputPageKeepsItsEntries()
        RoundTrip("Output", 39, 40)
    End Sub
End Class
