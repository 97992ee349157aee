Public Class Frm_Mains
    Inherits Form
End Class
