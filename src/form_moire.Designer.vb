<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_moire
    Inherits System.Windows.Forms.Form
End Class
