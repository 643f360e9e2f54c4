<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_resize
    Inherits System.Windows.Forms.Form
End Class
