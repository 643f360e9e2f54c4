<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_hilfefenster
    Inherits System.Windows.Forms.Form
End Class
