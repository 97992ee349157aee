Public Class Frm_Output
    Inherits Form
End Class
