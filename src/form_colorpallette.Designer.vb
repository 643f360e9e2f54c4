<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_colorpallette
    Inherits System.Windows.Forms.Form
End Class
