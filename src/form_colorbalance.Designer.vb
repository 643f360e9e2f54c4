<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_colorbalance
    Inherits System.Windows.Forms.Form
End Class
