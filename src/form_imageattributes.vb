Public Class form_imageattributes
End Class
