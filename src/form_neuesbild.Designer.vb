<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_neuesbild
    Inherits System.Windows.Forms.Form
End Class
