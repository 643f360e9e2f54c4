Partial Class usc_ColorPalette
    Inherits System.Windows.Forms.UserControl
End Class
