Public Class Frm_Gens
    Inherits Form
End Class
