Public Class form_spenden
End Class
