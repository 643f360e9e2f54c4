<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_texteinf
    Inherits System.Windows.Forms.Form
End Class
