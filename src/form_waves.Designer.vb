<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_waves
    Inherits System.Windows.Forms.Form
End Class
