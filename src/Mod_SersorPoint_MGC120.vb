''' <summary>
''' Fills default curve tables held as strings. Row 0 and row 1 of one column together form one
''' curve of eight point pairs.
''' </summary>
Module Mod_SersorPoint_MGC120
    Public Edit_OilIn_Curve(,) As String
    Public Edit_TemIn_Curve(,) As String
    Public Edit_FuelIn_Curve(,) As String
    '温度传感器曲线补偿17>>cm15
    '压力传感器曲线补偿11>>cm9

    Public Sub Initial_CurvePoint()
        ' ReDim without Preserve builds new arrays, so each call throws away edited entries and
        ' restores these defaults. The bounds (1, 12) give 2 rows by 13 columns, i.e. 13 curves.
        ReDim Edit_TemIn_Curve(1, 12)
        '默认曲线
        Edit_TemIn_Curve(0, 0) = "    0   21   28   39   56  116  258  300"
        ' Each string holds eight numbers, each right-aligned in a five-character field. Columns
        ' 0, 1 and 8 to 12 all repeat the same curve.
        Edit_TemIn_Curve(0, 1) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 2) = "    0   32   64   96  128  192  256  480"
        Edit_TemIn_Curve(0, 3) = "   19   32   56   77  106  217  327  508"
        Edit_TemIn_Curve(0, 4) = "    0   17   28   36   64  128  288  732"
        ' In columns 5 and 6 the last point repeats three times in both rows, so these two curves
        ' have six distinct points.
        Edit_TemIn_Curve(0, 5) = "    0   47   77  133  246  480  480  480"
        Edit_TemIn_Curve(0, 6) = "   55   76  106  197  426  952  952  952"
        Edit_TemIn_Curve(0, 7) = "   13   18   23   32   41   61  102  220"
        Edit_TemIn_Curve(0, 8) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 9) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 10) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 11) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 12) = "    0   21   28   39   56  116  258  300"

        ' In every temperature column, row 1 falls as row 0 rises. In column 0 the pairs run from
        ' 0 with 140 to 300 with 20.
        Edit_TemIn_Curve(1, 0) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 1) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 2) = "  163  110   85   73   64   53   44   35"
        Edit_TemIn_Curve(1, 3) = "  140  120  100   90   80   60   50   40"
        Edit_TemIn_Curve(1, 4) = "  180  130  110  100   80   60   40   20"
        Edit_TemIn_Curve(1, 5) = "  140  120  100   80   60   35   35   35"
        Edit_TemIn_Curve(1, 6) = "  140  120  100   80   60   40   40   40"
        Edit_TemIn_Curve(1, 7) = "  120  110  100   90   80   70   60   40"
        Edit_TemIn_Curve(1, 8) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 9) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 10) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 11) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 12) = "  140  110  100   90   80   60   40   20"


        ' The bounds (1, 5) give 6 identical columns. Each row 1 value is half of its row 0 value;
        ' e.g. 200 pairs with 100.
        ReDim Edit_OilIn_Curve(1, 5)
        Edit_OilIn_Curve(0, 0) = "    0   20   40   80  100  120  160  200"
        Edit_OilIn_Curve(0, 1) = "    0   20   40   80  100  120  160  200"
        Edit_OilIn_Curve(0, 2) = "    0   20   40   80  100  120  160  200"
        Edit_OilIn_Curve(0, 3) = "    0   20   40   80  100  120  160  200"
        Edit_OilIn_Curve(0, 4) = "    0   20   40   80  100  120  160  200"
        Edit_OilIn_Curve(0, 5) = "    0   20   40   80  100  120  160  200"

        Edit_OilIn_Curve(1, 0) = "    0   10   20   40   50   60   80  100"
        Edit_OilIn_Curve(1, 1) = "    0   10   20   40   50   60   80  100"
        Edit_OilIn_Curve(1, 2) = "    0   10   20   40   50   60   80  100"
        Edit_OilIn_Curve(1, 3) = "    0   10   20   40   50   60   80  100"
        Edit_OilIn_Curve(1, 4) = "    0   10   20   40   50   60   80  100"
        Edit_OilIn_Curve(1, 5) = "    0   10   20   40   50   60   80  100"

    End Sub

End Module
