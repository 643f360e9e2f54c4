<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_swirl
    Inherits System.Windows.Forms.Form
End Class
