<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_timemachine
    Inherits System.Windows.Forms.Form
End Class
