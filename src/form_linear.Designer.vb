<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_linear
    Inherits System.Windows.Forms.Form
End Class
