<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_speichern
    Inherits System.Windows.Forms.Form
End Class
