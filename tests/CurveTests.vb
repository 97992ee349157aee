Imports Xunit
Imports MGC120

<Collection("App")>
Public Class CurveTests
    ''' <summary>
    ''' CInt also converts the string a user edit leaves in a cell, such as "77".
    ''' </summary>
    Private Shared Function Cell(ByVal d As Frm_Tem_curve, ByVal row As Integer, ByVal col As Integer) As Integer
        Return CInt(d.DataGridView1.Rows(row).Cells(col).Value)
    End Function

    <Fact>
    Public Sub PresetCurveShowsItsPointsReadOnly()
        Dim page = CType(OpenPage("Sensor"), Frm_Sensor)
        ' Index 3 is expected to be a preset curve: the dialog must show its points but keep the
        ' grid read-only.
        page.ComboBox1.SelectedIndex = 3
        Dim pts As New List(Of Integer), ro As Boolean, drawn As System.Drawing.Point() = Nothing
        ' The dialog is modal, so everything it shows is read inside the callback while it is
        ' still open; Button2 then closes it without confirming.
        Dim seen = Answering(Sub() page.Button1.PerformClick(), Sub(f)
                                                                   Dim d = CType(f, Frm_Tem_curve)
                                                                   For i As Integer = 0 To 15
                                                                       ' Point i is at row i Mod 8 and column i \ 8, so
                                                                       ' column 0 holds the eight X values and column 1 the
                                                                       ' eight Y values; i = 9 reads row 1, column 1.
                                                                       pts.Add(Cell(d, i Mod 8, i \ 8))
                                                                   Next
                                                                   ro = d.DataGridView1.ReadOnly
                                                                   drawn = DisCurve.Points
                                                                   d.Button2.PerformClick()
                                                               End Sub)
        Assert.Equal("Frm_Tem_curve:" & page.GroupBox1.Text, seen(0))
        For i As Integer = 0 To 15
            ' Each expected value is a five-character field of Edit_TemIn_Curve(column, 3): i = 9
            ' takes characters 6 to 10 of column 1's string.
            Assert.Equal(CInt(Mid(Edit_TemIn_Curve(i \ 8, 3), (i Mod 8) * 5 + 1, 5)), pts(i))
        Next
        Assert.True(ro)
        Assert.Equal(8, drawn.Length)
        Assert.True(drawn(0).X < drawn(7).X AndAlso drawn(0).Y < drawn(7).Y)
    End Sub

    <Fact>
    Public Sub UserTemperaturePointsLandOnlyWhenConfirmed()
        Dim page = CType(OpenPage("Sensor"), Frm_Sensor)
        page.ComboBox1.SelectedIndex = 1
        ' The entry changes before the dialog opens, so row 1, column 0 (point 2's X) must show
        ' 111 read from the table.
        BigConfig_1106.ConfigList(Config_1106.水温第2个点X).IndataValue = 111
        Dim shown As Integer
        ' Cancel runs first and writes nothing, so the second pass still opens on 111, and only
        ' its OK moves 水温第3个点Y (row 2, column 1) from 40 to 77.
        For Each ok As Boolean In {False, True}
            Answering(Sub() page.Button1.PerformClick(), Sub(f)
                                                              Dim d = CType(f, Frm_Tem_curve)
                                                              shown = Cell(d, 1, 0)
                                                              d.DataGridView1.Rows(2).Cells(1).Value = "77"
                                                              If ok Then d.Button1.PerformClick() Else d.Button2.PerformClick()
                                                          End Sub)
            Assert.Equal(111, shown)
            Assert.Equal(If(ok, 77, 40), BigConfig_1106.ConfigList(Config_1106.水温第3个点Y).IndataValue)
        Next
        Assert.Equal(200, BigConfig_1106.ConfigList(Config_1106.油压第3个点Y).IndataValue)
    End Sub

    <Fact>
    Public Sub UserOilPointsGoToTheOilEntries()
        Dim page = CType(OpenPage("Sensor"), Frm_Sensor)
        page.ComboBox3.SelectedIndex = 1
        ' The title check shows the oil dialog is a Frm_curve, so the cast to Frm_Tem_curve in the
        ' callback succeeds only because Frm_curve derives from it.
        Dim seen = Answering(Sub() page.Button6.PerformClick(), Sub(f)
                                                                   Dim d = CType(f, Frm_Tem_curve)
                                                                   ' A negative X, -5 for point 8, is expected to be
                                                                   ' stored as 0, while point 3's Y of 345 is kept as
                                                                   ' typed.
                                                                   d.DataGridView1.Rows(7).Cells(0).Value = "-5"
                                                                   d.DataGridView1.Rows(2).Cells(1).Value = "345"
                                                                   d.Button1.PerformClick()
                                                               End Sub)
        Assert.StartsWith("Frm_curve:", seen(0))
        Assert.Equal(0, BigConfig_1106.ConfigList(Config_1106.油压第8个点X).IndataValue)
        Assert.Equal(345, BigConfig_1106.ConfigList(Config_1106.油压第3个点Y).IndataValue)
        ' The temperature entry keeps 40, and the page's oil curve choice stays at 1 after OK.
        Assert.Equal(40, BigConfig_1106.ConfigList(Config_1106.水温第3个点Y).IndataValue)
        Assert.Equal(1, page.ComboBox3.SelectedIndex)
    End Sub

    <Fact>
    Public Sub AnotherCurveChosenChangesThePageOnlyOnOk()
        Dim page = CType(OpenPage("Sensor"), Frm_Sensor)
        page.ComboBox1.SelectedIndex = 3
        For Each ok As Boolean In {False, True}
            Answering(Sub() page.Button1.PerformClick(), Sub(f)
                                                              Dim d = CType(f, Frm_Tem_curve)
                                                              ' Picking curve 5 inside the dialog moves the page's
                                                              ' ComboBox1 off 3 only on Button1; the cancel pass
                                                              ' runs first and must leave 3.
                                                              d.ComboBox1.SelectedIndex = 5
                                                              If ok Then d.Button1.PerformClick() Else d.Button2.PerformClick()
                                                          End Sub)
            Assert.Equal(If(ok, 5, 3), page.ComboBox1.SelectedIndex)
        Next
    End Sub
End Class
