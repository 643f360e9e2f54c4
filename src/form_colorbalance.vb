Public Class form_colorbalance
End Class
