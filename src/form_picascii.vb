Public Class form_picascii
End Class
