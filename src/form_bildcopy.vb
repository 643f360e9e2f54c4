Public Class form_bildcopy
End Class
