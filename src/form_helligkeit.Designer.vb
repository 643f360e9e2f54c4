<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_helligkeit
    Inherits System.Windows.Forms.Form
End Class
