Public Class form_moire
End Class
