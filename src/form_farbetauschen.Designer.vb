<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_farbetauschen
    Inherits System.Windows.Forms.Form
End Class
