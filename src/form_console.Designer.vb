<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_console
    Inherits System.Windows.Forms.Form
End Class
