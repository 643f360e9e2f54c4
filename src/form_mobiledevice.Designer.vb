<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_mobiledevice
    Inherits System.Windows.Forms.Form
End Class
