<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_kontrast
    Inherits System.Windows.Forms.Form
End Class
