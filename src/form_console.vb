Public Class form_console
End Class
