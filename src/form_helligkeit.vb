Public Class form_helligkeit
End Class
