' Stand-in for the outside renderer library MenuRenderer, which can't be had: a plain renderer
' that draws the menus as the professional renderer does and adds nothing.
Namespace MenuRenderer
    Public Class RibbonMenuRenderer
        Inherits ToolStripProfessionalRenderer
    End Class
End Namespace
