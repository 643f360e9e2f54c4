Public Class form_advopen
End Class
