<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_imageattributes
    Inherits System.Windows.Forms.Form
End Class
