Public Class Frm_Tem_curve
    Inherits Form
End Class
