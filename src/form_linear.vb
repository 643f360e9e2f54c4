Public Class form_linear
End Class
