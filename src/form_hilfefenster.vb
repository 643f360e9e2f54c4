Public Class form_hilfefenster
End Class
