<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_spenden
    Inherits System.Windows.Forms.Form
End Class
