<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_colormatrix
    Inherits System.Windows.Forms.Form
End Class
