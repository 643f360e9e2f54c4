Imports Foto_Editor

''' <summary>
''' The sidebar: the preview's slots from the picture's context menu, the layers and the
''' histogram's quality menu.
''' </summary>
Public Class SeitenleisteTests

    <Fact>
    Sub Slots_1_bis_5_parken_jeder_sein_Bild()
        Dim f As form_mainform = Haupt()
        Dim slots As ToolStripMenuItem() = {f.Slot1ToolStripMenuItem1, f.Slot2ToolStripMenuItem1, f.Slot3ToolStripMenuItem1, f.Slot4ToolStripMenuItem1, f.Slot5ToolStripMenuItem}
        Dim plaetze As PictureBox() = {f.Usc_sidebar1.pic1, f.Usc_sidebar1.pic2, f.Usc_sidebar1.pic3, f.Usc_sidebar1.pic4, f.Usc_sidebar1.pic5}
        Dim farben As Color() = {Color.Red, Color.Lime, Color.Blue, Color.Yellow, Color.Purple}
        For i As Integer = 0 To 4
            Oeffne(Flach(10, 10, farben(i)))
            slots(i).PerformClick()
        Next
        For i As Integer = 0 To 4
            Assert.Equal(farben(i).ToArgb(), CType(plaetze(i).BackgroundImage, Bitmap).GetPixel(5, 5).ToArgb())
        Next
    End Sub

    ''' <summary>
    ''' Each picture opened gets an entry with its picture and file name; pressing the mouse on it
    ''' marks it.
    ''' </summary>
    <Fact>
    Sub Ebenen_zeigen_jedes_geoeffnete_Bild_mit_Namen()
        Dim f As form_mainform = Oeffne(Flach(10, 10, Color.Teal))
        Dim liste As Control.ControlCollection = f.Usc_sidebar1.ebenenpanel1.Controls
        Dim ebene As usc_ebene = CType(liste(liste.Count - 1), usc_ebene)
        Assert.Equal(Path.GetFileName(f.dateipfad), ebene.Label1.Text)
        Assert.Equal(Color.Teal.ToArgb(), CType(ebene.PictureBox1.BackgroundImage, Bitmap).GetPixel(5, 5).ToArgb())
        Maus(ebene.Label1, "Down", 2, 2)
        Assert.Equal(Color.DeepSkyBlue, ebene.BackColor)
        Maus(ebene.Label1, "Up", 2, 2)
        Assert.Equal(Color.LightSkyBlue, ebene.BackColor)

        ' Eine gelöschte Ebene wird nur verborgen; die nächste kommt unter die letzte
        f.SchließenToolStripMenuItem.PerformClick()
        For i As Integer = 1 To 3
            Oeffne(Flach(10, 10, Color.Teal))
        Next
        Call New class_ebenenhandler().ebeneloeschen(1, False)
        Oeffne(Flach(10, 10, Color.Teal))
        Dim sichtbar As List(Of Control) = liste.Cast(Of Control)().Where(Function(c) c.Visible).ToList()
        Assert.Equal(3, sichtbar.Count)
        Assert.Equal(3, sichtbar.Select(Function(c) c.Top).Distinct().Count())
    End Sub

    ''' <summary>
    ''' Background -> Color of the preview, cancelled: the transparent background stays.
    ''' </summary>
    <Fact>
    Sub Hintergrundfarbe_abgebrochen_laesst_den_Hintergrund()
        With Haupt().Usc_sidebar1
            .TransparentToolStripMenuItem.PerformClick()
            MitDialogen(Sub() .BenutzerdefFarbeToolStripMenuItem.PerformClick())
            Assert.True(.TransparentToolStripMenuItem.Checked)
            Assert.False(.BenutzerdefFarbeToolStripMenuItem.Checked)
            Assert.NotNull(.vorschaupic.BackgroundImage)
        End With
    End Sub

    ''' <summary>
    ''' Whether the histogram shows a bar at column x of its picture or next to it.
    ''' </summary>
    Private Shared Function Balken(ByVal f As form_mainform, ByVal x As Integer) As Boolean
        Dim histo As Bitmap = f.Usc_sidebar1.histopic1.Image
        If histo Is Nothing Then Return False
        For i As Integer = Math.Max(x - 1, 0) To x + 1
            If histo.GetPixel(i, histo.Height - 1).A > 100 Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Stripes of one pixel, black and white: High counts every pixel of the 480 x 60 picture,
    ''' only black and white; Middle counts a copy half as wide, all gray.
    ''' </summary>
    <Fact>
    Sub Histogramm_Qualitaet_Hoch_und_Mittel()
        Dim streifen As Bitmap = Flach(480, 60, Color.Black)
        For x As Integer = 1 To 479 Step 2
            For y As Integer = 0 To 59
                streifen.SetPixel(x, y, Color.White)
            Next
        Next
        Dim f As form_mainform = Oeffne(streifen)
        Dim mitte As Integer = f.Usc_sidebar1.histopic1.Width \ 2
        With f.Usc_sidebar1
            .HighToolStripMenuItem.PerformClick()
            Warte(Function() Not f.bildinfobg1.IsBusy)
            .aktbut1.PerformClick()
            Assert.True(Warte(Function() Balken(f, 0)))
            Assert.False(Balken(f, mitte))
            .MiddleToolStripMenuItem.PerformClick()
            Warte(Function() Not f.bildinfobg1.IsBusy)
            .aktbut1.PerformClick()
            Assert.True(Warte(Function() Balken(f, mitte)))
            Assert.False(Balken(f, 0))
        End With
    End Sub

    ''' <summary>
    ''' A picture opened while the histogram of the one before is still being computed gets its
    ''' own histogram once that is done.
    ''' </summary>
    <Fact>
    Sub Histogramm_des_waehrend_der_Rechnung_geoeffneten_Bildes()
        Dim f As form_mainform = Oeffne(Flach(200, 100, Color.White))
        Dim schwarz As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".png")
        Flach(10, 10, Color.Black).Save(schwarz, Imaging.ImageFormat.Png)
        Assert.True(f.bildinfobg1.IsBusy)
        f.bildoeffnen(schwarz, True)
        Assert.True(Warte(Function() Not f.bildinfobg1.IsBusy AndAlso Balken(f, 0)))
        Assert.False(Balken(f, f.Usc_sidebar1.histopic1.Width - 2))
        Assert.False(f.Usc_sidebar1.loadpicbox1.Visible)
    End Sub
End Class
