<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_edgedetect
    Inherits System.Windows.Forms.Form
End Class
