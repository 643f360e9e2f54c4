Public Class form_mobiledevice
End Class
