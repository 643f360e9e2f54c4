Public Class form_texteinf
End Class
