Imports Foto_Editor

Public Class HauptfensterTests

    <Fact>
    Sub Oeffnen_zeigt_Bild_Groesse_Ebene_und_Histogramm()
        Dim f As form_mainform = Haupt()
        f.SchließenToolStripMenuItem.PerformClick()
        ' In einem eigenen Ordner: Monos Dialog öffnet sonst das große, bewegte /tmp und hängt mitunter
        Dim ordner As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))).FullName
        Dim pfad As String = Path.Combine(ordner, "bild.png")
        Flach(30, 20, Color.FromArgb(10, 200, 30)).Save(pfad, Imaging.ImageFormat.Png)
        f.bildoeffnen1.InitialDirectory = ordner
        Warte(Function() Not f.bildinfobg1.IsBusy)
        MitAntworten(Sub() f.ÖffnenToolStripMenuItem.PerformClick(), pfad)
        Assert.Equal(pfad, f.dateipfad)
        Assert.Equal("30 x 20", f.reslbl1.Text)
        Assert.Equal(Color.FromArgb(10, 200, 30).ToArgb(), CType(f.bildanzeige.Image, Bitmap).GetPixel(5, 5).ToArgb())
        Assert.True(f.bildoffen)
        Assert.True(f.SpeichernToolStripMenuItem.Enabled)
        Assert.True(f.Usc_toolbox1.Button1.Enabled)
        Assert.Equal(1, f.ebenenanzahl)
        Assert.Equal(f.dateipfad, Foto_Editor.My.Settings.zuletztgeopend)
        Assert.Equal(f.dateipfad, f.zpfadmenuitem.Text)
        Assert.True(Warte(Function() f.Usc_sidebar1.histopic1.Image IsNot Nothing))
    End Sub

    <Fact>
    Sub Xml_Export_oeffnet_in_derselben_Groesse()
        Dim f As form_mainform = Haupt()
        Dim pfad As String = Path.GetTempFileName() & ".xml"
        Call New class_xmlwriter().WriteXML(pfad, Flach(40, 25, Color.Red))
        f.bildoeffnen(pfad, True)
        Assert.Equal(New Size(40, 25), f.bild.Size)
        Assert.Equal(New Size(40, 25), f.bildsize)
    End Sub

    <Fact>
    Sub Pbm_oeffnet()
        Dim f As form_mainform = Haupt()
        Dim pfad As String = Path.GetTempFileName() & ".pbm"
        File.WriteAllText(pfad, "P1" & vbCrLf & "3 2" & vbCrLf & "0 1 0" & vbCrLf & "1 0 1" & vbCrLf)
        f.bildoeffnen(pfad, True)
        Assert.Equal(New Size(3, 2), f.bild.Size)
        Assert.Equal(Color.Black.ToArgb(), f.bild.GetPixel(0, 0).ToArgb())
        Assert.Equal(Color.White.ToArgb(), f.bild.GetPixel(1, 0).ToArgb())
        Assert.True(f.bildoffen)
    End Sub

    <Fact>
    Sub Wiederherstellen_holt_die_Pixel_der_Datei_zurueck()
        Dim f As form_mainform = Oeffne(Flach(10, 10, Color.Blue))
        Dim ebenen As Integer = f.ebenenanzahl
        f.bild.SetPixel(3, 3, Color.Yellow)
        f.OriginalWiederherstellenToolStripMenuItem.PerformClick()
        Assert.Equal(Color.Blue.ToArgb(), f.bild.GetPixel(3, 3).ToArgb())
        Assert.Equal(ebenen, f.ebenenanzahl)
    End Sub

    <Fact>
    Sub Schliessen_leert_Bild_Ebenen_und_Histogramm()
        Dim f As form_mainform = Oeffne(Flach(10, 10, Color.Blue))
        f.SchließenToolStripMenuItem.PerformClick()
        Assert.Equal(New Size(1, 1), f.bild.Size)
        Assert.Equal(0, f.ebenenanzahl)
        Assert.Null(f.Usc_sidebar1.histopic1.Image)
        Assert.False(f.SpeichernToolStripMenuItem.Enabled)
        Assert.False(f.Usc_toolbox1.Button1.Enabled)
        Assert.False(f.bildoffen)
    End Sub
End Class
