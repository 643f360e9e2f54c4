''' <summary>
''' Advanced Open: usc_ImageViewer chooses a folder, steps through its pictures and opens one in
''' the main window; that closes this window.
''' </summary>
Public Class form_advopen
End Class
