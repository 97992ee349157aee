Public Class Frm_TimeAdjust
    Inherits Form
End Class
