Public Class form_imageattributes

    ''' <summary>
    ''' Name, path and file size come from loadPictureInfos (bildpfad, bildgroesse); the size is
    ''' the picture's own (bildsize), not the zoomed one.
    ''' </summary>
    Private Sub form_imageattributes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With form_mainform
            lbl_name.Text = IO.Path.GetFileName(.bildpfad)
            lbl_pfad.Text = .bildpfad
            lbl_groesse.Text = .bildgroesse
            lbl_abmessung.Text = .bildsize.Width.ToString & " x " & .bildsize.Height.ToString
            lbl_format.Text = .bild.PixelFormat.ToString
            lbl_aufloesung.Text = .bild.HorizontalResolution.ToString & " x " & .bild.VerticalResolution.ToString & " dpi"
        End With
    End Sub
End Class
