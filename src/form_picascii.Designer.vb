<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_picascii
    Inherits System.Windows.Forms.Form
End Class
