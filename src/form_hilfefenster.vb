''' <summary>
''' A short help on the menus, the tools and the sidebar (Help -> Help).
''' </summary>
Public Class form_hilfefenster
End Class
