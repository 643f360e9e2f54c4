Public Class form_colormatrix
End Class
