Imports SmartGen.Common

''' <summary>
''' The curve dialog of the Sensor page, for temperature (this class) and oil (Frm_curve). Points
''' are X 0 to 7 and Y 8 to 15; the user curve (index 1) is kept in Config_1106 from Base on.
''' </summary>
Public Class Frm_Tem_curve
    ''' <summary>
    ''' True for the temperature curve; it picks the combo list, the first register, the preset
    ''' table and the Y column header.
    ''' </summary>
    Private Tem As Boolean
    Private Base As Integer
    ''' <summary>
    ''' Working copy of the user curve; edits change only this until OK copies it into
    ''' BigConfig_1106, so Cancel leaves the config as it was.
    ''' </summary>
    Private User(15) As Integer
    ''' <summary>
    ''' When the user curve is shown this is the User array itself, so edits reach the drawing at
    ''' once.
    ''' </summary>
    Private ShownValues(15) As Integer
    ''' <summary>
    ''' True while code fills the grid, so CellValueChanged ignores those writes.
    ''' </summary>
    Private Filling As Boolean
    ''' <summary>
    ''' Smallest X, largest X, smallest Y and largest Y of the shown points, used by Paint for the
    ''' axis labels.
    ''' </summary>
    Private Lim() As Integer

    Private Sub Frm_Tem_curve_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Tem = CurveDefine.Curve_Type = _Curve_Type.温度
        If Tem Then
            AddComboItem(ComboBox1, ParaSet.Temperature_C, ParaSet.Temperature_TW, ParaSet.Temperature_E)
            Base = Config_1106.水温第1个点X
        Else
            AddComboItem(ComboBox1, ParaSet.Oil_C, ParaSet.Oil_TW, ParaSet.Oil_E)
            Base = Config_1106.油压第1个点X
        End If
        For i As Integer = 0 To 15
            User(i) = BigConfig_1106.ConfigList(Base + i).IndataValue
        Next
        DataGridView1.Rows.Add(8)
        For i As Integer = 0 To 7
            DataGridView1.Rows(i).HeaderCell.Value = CStr(i + 1)
        Next
        Linguister()
        ' Set last: the change from no selection fires SelectedIndexChanged, which needs Base,
        ' User and the grid rows in place.
        ComboBox1.SelectedIndex = CurveDefine.Curve_Index
    End Sub

    ''' <summary>
    ''' Shows the user curve, editable, or a preset (fields of five characters), read only.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim n As Integer = ComboBox1.SelectedIndex
        If n < 0 Then Exit Sub
        ' Row 0 of a preset table holds the X values, row 1 the Y values, and column n the curve
        ' the combo shows.
        Dim preset(,) As String = If(Tem, Edit_TemIn_Curve, Edit_OilIn_Curve)
        If n = 1 Then
            ShownValues = User
        Else
            ShownValues = New Integer(15) {}
            For i As Integer = 0 To 15
                ' Point i is field i Mod 8 of row i \ 8; for example, i = 10 reads characters 11
                ' to 15 of the Y string.
                ShownValues(i) = CInt(Mid(preset(i \ 8, n), (i Mod 8) * 5 + 1, 5))
            Next
        End If
        Filling = True
        For i As Integer = 0 To 15
            ' X goes to column 0 and Y to column 1, each in row i Mod 8.
            DataGridView1.Rows(i Mod 8).Cells(i \ 8).Value = ShownValues(i)
        Next
        Filling = False
        ' Only index 1 can be edited; every other index, 0 included, shows a preset column read
        ' only.
        DataGridView1.ReadOnly = n <> 1
        DataGridView1.DefaultCellStyle.BackColor = If(n = 1, SystemColors.Window, SystemColors.Control)
        SetPoints()
    End Sub

    Private Sub DataGridView1_CellValueChanged(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        If Filling OrElse e.RowIndex < 0 OrElse ComboBox1.SelectedIndex <> 1 Then Exit Sub
        ' Cell (row, column) maps back to point column * 8 + row; Val turns non-numeric text into
        ' 0, and the result is held to 0..65535, so 70000 stores 65535.
        User(e.ColumnIndex * 8 + e.RowIndex) = CInt(Math.Max(0, Math.Min(65535, Val(DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Value))))
        SetPoints()
    End Sub

    ''' <summary>
    ''' Scales the shown points from their smallest to their largest X and Y onto the drawing.
    ''' </summary>
    Private Sub SetPoints()
        Lim = New Integer() {ShownValues(0), ShownValues(0), ShownValues(8), ShownValues(8)}
        For i As Integer = 0 To 7
            Lim(0) = Math.Min(Lim(0), ShownValues(i)) : Lim(1) = Math.Max(Lim(1), ShownValues(i))
            Lim(2) = Math.Min(Lim(2), ShownValues(i + 8)) : Lim(3) = Math.Max(Lim(3), ShownValues(i + 8))
        Next
        Dim w As Integer = PictureBox1.ClientSize.Width - 50, h As Integer = PictureBox1.ClientSize.Height - 40
        ReDim DisCurve.Points(7)
        For i As Integer = 0 To 7
            ' The drawing leaves 40 pixels on the left, 10 on the right and 20 above and below. A
            ' zero span counts as 1; with X from 0 to 1000 and w = 400, X = 250 lands at 40 + 100
            ' = 140. Y is flipped so that larger values sit higher.
            DisCurve.Points(i) = New Point(40 + CInt((ShownValues(i) - Lim(0)) * w / Math.Max(1, Lim(1) - Lim(0))), 20 + h - CInt((ShownValues(i + 8) - Lim(2)) * h / Math.Max(1, Lim(3) - Lim(2))))
        Next
        PictureBox1.Invalidate()
    End Sub

    Private Sub PictureBox1_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles PictureBox1.Paint
        Dim g As Graphics = e.Graphics, b As Integer = PictureBox1.ClientSize.Height - 20, r As Integer = PictureBox1.ClientSize.Width - 5
        g.DrawLine(Pens.Black, 40, 10, 40, b)
        g.DrawLine(Pens.Black, 40, b, r, b)
        ' Before the first SetPoints, both Points and Lim are Nothing, so only the axes are drawn.
        If DisCurve.Points Is Nothing Then Exit Sub
        g.DrawString(CStr(Lim(0)), Font, Brushes.Black, 34, b + 2)
        g.DrawString(CStr(Lim(1)), Font, Brushes.Black, r - 30, b + 2)
        g.DrawString(CStr(Lim(2)), Font, Brushes.Black, 2, b - 14)
        g.DrawString(CStr(Lim(3)), Font, Brushes.Black, 2, 14)
        g.DrawLines(Pens.Blue, DisCurve.Points)
        For Each p As Point In DisCurve.Points
            g.FillEllipse(Brushes.Red, p.X - 3, p.Y - 3, 6, 6)
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Commits a cell still being edited, so CellValueChanged updates User before it is copied.
        DataGridView1.EndEdit()
        Dim n As Integer = ComboBox1.SelectedIndex
        CurveDefine.Curve_Index = n
        CurveDefine.Curve_User = n = 1
        If n = 1 Then
            For i As Integer = 0 To 15
                BigConfig_1106.ConfigList(Base + i).IndataValue = User(i)
            Next
        End If
        DialogResult = DialogResult.OK
    End Sub

    Private Sub Linguister()
        Text = CurveDefine.Curve_Caption
        If Language = _Language.SimpChinese Then
            Label1.Text = "曲线类型"
            Column1.HeaderText = "电阻(Ω)"
            Column2.HeaderText = If(Tem, "温度(℃)", "压力(kPa)")
            Button1.Text = "确定"
            Button2.Text = "取消"
        ElseIf Language = _Language.TradChinese Then
            Label1.Text = "曲線類型"
            Column1.HeaderText = "電阻(Ω)"
            Column2.HeaderText = If(Tem, "溫度(℃)", "壓力(kPa)")
            Button1.Text = "確定"
            Button2.Text = "取消"
        Else
            Label1.Text = "Curve Type"
            Column1.HeaderText = "Resistance(Ω)"
            Column2.HeaderText = If(Tem, "Temp.(℃)", "Pressure(kPa)")
            Button1.Text = "OK"
            Button2.Text = "Cancel"
        End If
    End Sub
End Class
