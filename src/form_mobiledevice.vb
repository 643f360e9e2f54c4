''' <summary>
''' Exports form_mainform.bild, scaled to the width and height of the size chosen in lb_groessen.
''' </summary>
Public Class form_mobiledevice

    Private Sub form_mobiledevice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Preselecting the first entry keeps SelectedItem set for the export click.
        lb_groessen.SelectedIndex = 0
    End Sub

    Private Sub exportbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exportbut.Click
        'Größe aus dem Eintrag lesen ("480 x 800 (WVGA)": Breite, "x", Höhe)
        Dim groesse As String() = lb_groessen.SelectedItem.ToString.Split(" "c)
        ' The new Bitmap stretches the image to exactly that size, so "480 x 800 (WVGA)" gives 480
        ' by 800 pixels.
        form_mainform.bildspeichern(New Bitmap(form_mainform.bild, CInt(groesse(0)), CInt(groesse(2))))
    End Sub
End Class
