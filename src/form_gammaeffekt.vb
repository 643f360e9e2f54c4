Public Class form_gammaeffekt
End Class
