Public Class form_farbfilter
End Class
