Public Class form_reflection
End Class
