Public Class form_colorpallette
End Class
