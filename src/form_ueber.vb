Public Class form_ueber
End Class
