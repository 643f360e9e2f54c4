<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_ueber
    Inherits System.Windows.Forms.Form
End Class
