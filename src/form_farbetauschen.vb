Public Class form_farbetauschen
End Class
