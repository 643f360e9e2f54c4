<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_bildcopy
    Inherits System.Windows.Forms.Form
End Class
