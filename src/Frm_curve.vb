Public Class Frm_curve
    Inherits Form
End Class
