Public Class Frm_Electric
    Inherits Form
End Class
