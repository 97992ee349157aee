''' <summary>
''' Inherits Frm_Tem_curve unchanged; its Load picks oil or temperature from CurveDefine.Curve_Type.
''' </summary>
Public Class Frm_curve
    Inherits Frm_Tem_curve
End Class
