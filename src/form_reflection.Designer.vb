<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_reflection
    Inherits System.Windows.Forms.Form
End Class
