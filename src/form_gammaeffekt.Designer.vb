<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_gammaeffekt
    Inherits System.Windows.Forms.Form
End Class
