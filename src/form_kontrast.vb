Public Class form_kontrast
End Class
