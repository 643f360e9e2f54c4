<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_importmatrix
    Inherits System.Windows.Forms.Form
End Class
