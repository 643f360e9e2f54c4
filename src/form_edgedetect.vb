Public Class form_edgedetect
End Class
