<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_helpdialog
    Inherits System.Windows.Forms.Form
End Class
