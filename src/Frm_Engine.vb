Public Class Frm_Engine
    Inherits Form
End Class
