<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_advopen
    Inherits System.Windows.Forms.Form
End Class
