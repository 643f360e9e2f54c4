<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_gifanimator
    Inherits System.Windows.Forms.Form
End Class
