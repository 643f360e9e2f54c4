Public Class form_gifanimator
End Class
