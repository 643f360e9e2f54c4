Public Class form_resize
End Class
