<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_farbfilter
    Inherits System.Windows.Forms.Form
End Class
