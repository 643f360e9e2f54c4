Public Class form_importmatrix
End Class
