Public Class form_timemachine
End Class
