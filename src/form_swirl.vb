Public Class form_swirl
End Class
