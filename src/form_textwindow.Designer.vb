<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_textwindow
    Inherits System.Windows.Forms.Form
End Class
