Public Class form_waves
End Class
