Public Class Frm_MDI

    ''' <summary>
    ''' A maximised page that also sizes itself is laid out without end under Mono, so a page
    ''' placed here is sized by the container alone.
    ''' </summary>
    Private Sub Frm_MDI_ControlAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles Me.ControlAdded
        If TypeOf e.Control Is MdiClient Then AddHandler e.Control.ControlAdded, Sub(s, a) a.Control.AutoSize = False
    End Sub
End Class
