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

    ''' <summary>
    ''' Whether the screen shows about farbe at (x, y) of the picture (JPEG rounds the colours):
    ''' Mono's PictureBox once drew a 24-bit picture straight from a stream white.
    ''' </summary>
    Private Shared Function ZeigtAmSchirm(ByVal f As form_mainform, ByVal x As Integer, ByVal y As Integer, ByVal farbe As Color) As Boolean
        f.BringToFront()
        f.bildanzeige.Refresh()
        Dim punkt As Point = f.bildanzeige.PointToScreen(New Point(x, y))
        Using schirm As New Bitmap(1, 1)
            Using g As Graphics = Graphics.FromImage(schirm)
                g.CopyFromScreen(punkt, Point.Empty, New Size(1, 1))
            End Using
            Dim ist As Color = schirm.GetPixel(0, 0)
            Return Math.Abs(CInt(ist.R) - farbe.R) <= 8 AndAlso Math.Abs(CInt(ist.G) - farbe.G) <= 8 AndAlso Math.Abs(CInt(ist.B) - farbe.B) <= 8
        End Using
    End Function

    <Fact>
    Sub Byte_Array_Export_oeffnet_wie_gespeichert()
        Dim farbe As Color = Color.FromArgb(200, 30, 60)
        Dim f As form_mainform = Oeffne(Flach(40, 25, farbe))
        ' Ein eigener Ordner: der Datei-Dialog öffnet im zuletzt benutzten
        Dim pfad As String = Path.Combine(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))).FullName, "bild.xml")
        MitAntworten(Sub() f.ByteArrayToolStripMenuItem.PerformClick(), pfad)
        f.SchließenToolStripMenuItem.PerformClick()
        MitAntworten(Sub() f.ÖffnenToolStripMenuItem.PerformClick(), pfad)
        Assert.Equal("40 x 25", f.reslbl1.Text)
        Assert.True(Warte(Function() ZeigtAmSchirm(f, 20, 12, farbe)))

        ' Die geöffnete Datei ist wieder frei: ein zweiter Export überschreibt sie
        f.InvertierenToolStripMenuItem.PerformClick()
        MitAntworten(Sub() f.ByteArrayToolStripMenuItem.PerformClick(), pfad, "OK")
        Dim zurueck As Color = New class_xmlreader().ReadXML(pfad).GetPixel(20, 12)
        Assert.True(Math.Abs(55 - CInt(zurueck.R)) <= 8 AndAlso Math.Abs(225 - CInt(zurueck.G)) <= 8, zurueck.ToString())
    End Sub

    <Fact>
    Sub Pbm_oeffnet()
        Dim f As form_mainform = Haupt()
        Dim pfad As String = Path.GetTempFileName() & ".pbm"
        ' Zeilenenden LF; im Format ist 1 schwarz und 0 weiß.
        File.WriteAllText(pfad, "P1" & vbLf & "3 2" & vbLf & "0 1 0" & vbLf & "1 0 1" & vbLf)
        f.bildoeffnen(pfad, True)
        Assert.Equal(New Size(3, 2), f.bild.Size)
        Assert.Equal(Color.White.ToArgb(), f.bild.GetPixel(0, 0).ToArgb())
        Assert.Equal(Color.Black.ToArgb(), f.bild.GetPixel(1, 0).ToArgb())
        Assert.Equal(Color.Black.ToArgb(), f.bild.GetPixel(0, 1).ToArgb())
        Assert.True(f.bildoffen)

        ' Grau bis 15, Werte mit Tabulator getrennt
        File.WriteAllText(pfad, "P2" & vbLf & "2 1" & vbLf & "15" & vbLf & "15" & vbTab & "5" & vbLf)
        f.bildoeffnen(pfad, True)
        Assert.Equal(New Size(2, 1), f.bild.Size)
        Assert.Equal(Color.FromArgb(255, 255, 255).ToArgb(), f.bild.GetPixel(0, 0).ToArgb())
        Assert.Equal(Color.FromArgb(85, 85, 85).ToArgb(), f.bild.GetPixel(1, 0).ToArgb())
    End Sub

    ''' <summary>
    ''' pbmcodec reads only the plain P1 and P2 with values up to their maximum; File -> Open of a
    ''' raw P4 file or of a value above the maximum leaves the open picture shown as it was, with
    ''' its layer.
    ''' </summary>
    <Theory>
    <InlineData("roh.pbm", "P4" & vbLf & "8 1" & vbLf & "0")>
    <InlineData("hoch.pgm", "P2" & vbLf & "1 1" & vbLf & "15" & vbLf & "16" & vbLf)>
    Sub Abgelehnte_Pbm_laesst_das_offene_Bild(ByVal name As String, ByVal inhalt As String)
        Dim f As form_mainform = Oeffne(Flach(30, 20, Color.Red))
        Dim ebenen As Integer = f.ebenenanzahl
        Dim pfad As String = Path.Combine(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))).FullName, name)
        File.WriteAllText(pfad, inhalt)
        MitAntworten(Sub() f.ÖffnenToolStripMenuItem.PerformClick(), pfad)
        Assert.Equal(New Size(30, 20), f.bildanzeige.Size)
        Assert.Equal(Color.Red.ToArgb(), CType(f.bildanzeige.Image, Bitmap).GetPixel(5, 5).ToArgb())
        Assert.Equal(ebenen, f.ebenenanzahl)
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
        Oeffne(Flach(10, 10, Color.Red))
        f.SchließenToolStripMenuItem.PerformClick()
        Assert.Equal(New Size(1, 1), f.bild.Size)
        Assert.Equal(0, f.ebenenanzahl)
        For Each ebene As Control In f.Usc_sidebar1.ebenenpanel1.Controls
            Assert.False(ebene.Visible)
        Next
        Assert.Null(f.Usc_sidebar1.histopic1.Image)
        Assert.False(f.SpeichernToolStripMenuItem.Enabled)
        Assert.False(f.Usc_toolbox1.Button1.Enabled)
        Assert.False(f.bildoffen)
    End Sub

    ''' <summary>
    ''' Image -> Turn: the red corner pixel (0, 0) of an 80 x 60 picture goes to (x, y), the status
    ''' bar shows the turned size, and a zoom step scales from it.
    ''' </summary>
    <Theory>
    <InlineData("ToolStripMenuItem8", 59, 0, 60, 80)>
    <InlineData("ToolStripMenuItem9", 79, 59, 80, 60)>
    <InlineData("ToolStripMenuItem10", 0, 79, 60, 80)>
    Sub Drehen_dreht_Bild_und_Groesse(ByVal item As String, ByVal x As Integer, ByVal y As Integer, ByVal w As Integer, ByVal h As Integer)
        Dim b As Bitmap = Flach(80, 60, Color.Blue)
        b.SetPixel(0, 0, Color.Red)
        Dim f As form_mainform = Oeffne(b)
        CType(GetType(form_mainform).GetProperty(item, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(f), ToolStripMenuItem).PerformClick()
        Assert.Equal(Color.Red.ToArgb(), f.bild.GetPixel(x, y).ToArgb())
        Assert.Equal(w & " x " & h, f.reslbl1.Text)
        f.zoomoutbut.PerformClick()
        Assert.Equal(New Size(w * 95 \ 100, h * 95 \ 100), f.bild.Size)
    End Sub

    <Fact>
    Sub Spiegeln_spiegelt_waagerecht()
        Dim b As Bitmap = Flach(30, 20, Color.Blue)
        b.SetPixel(0, 5, Color.Red)
        Dim f As form_mainform = Oeffne(b)
        f.SpiegelnToolStripMenuItem1.PerformClick()
        Assert.Equal(Color.Red.ToArgb(), f.bild.GetPixel(29, 5).ToArgb())
        Assert.Equal(Color.Blue.ToArgb(), f.bild.GetPixel(0, 5).ToArgb())
    End Sub

    ''' <summary>
    ''' File -> Recently Opened Files, as the start sets it from My.Settings, opens that file; once
    ''' it is deleted, the error is reported and the open picture stays.
    ''' </summary>
    <Fact>
    Sub Zuletzt_geoeffnet_oeffnet_wieder_und_meldet_fehlende_Datei()
        Dim pfad As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".png")
        Flach(10, 10, Color.Red).Save(pfad, Imaging.ImageFormat.Png)
        ' Ohne offenes Bild schließt das Hauptfenster; Haupt() gibt dann ein neu gestartetes
        Dim f As form_mainform = Haupt()
        f.SchließenToolStripMenuItem.PerformClick()
        Warte(Function() Not f.bildinfobg1.IsBusy)
        Foto_Editor.My.Settings.zuletztgeopend = pfad
        f.Close()
        f = Haupt()
        f.zpfadmenuitem.PerformClick()
        Assert.Equal(Color.Red.ToArgb(), f.bild.GetPixel(5, 5).ToArgb())
        Assert.Equal(pfad, f.dateipfad)

        f.InvertierenToolStripMenuItem.PerformClick()
        File.Delete(pfad)
        Dim texte As List(Of String) = MitDialogen(Sub() f.zpfadmenuitem.PerformClick())
        Assert.Contains("Error", texte)
        Assert.Equal(Color.Cyan.ToArgb(), f.bild.GetPixel(5, 5).ToArgb())
    End Sub

    ''' <summary>
    ''' Save As writes the picture and keeps its path for Save; a picture opened afterwards has no
    ''' save path yet, so Save asks for a name and a.png stays as it was.
    ''' </summary>
    <Fact>
    Sub Speichern_unter_und_Speichern_nach_neuem_Oeffnen()
        Dim ordner As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))).FullName
        Dim a As String = Path.Combine(ordner, "a.png"), c As String = Path.Combine(ordner, "c.png")
        Dim f As form_mainform = Oeffne(Flach(10, 10, Color.Red))
        MitAntworten(Sub() f.SpeichernAlsToolStripMenuItem.PerformClick(), a)
        f.InvertierenToolStripMenuItem.PerformClick()
        f.SpeichernToolStripMenuItem.PerformClick()
        Using bild As New Bitmap(a)
            Assert.Equal(Color.Cyan.ToArgb(), bild.GetPixel(5, 5).ToArgb())
        End Using

        Oeffne(Flach(10, 10, Color.Blue))
        f.InvertierenToolStripMenuItem.PerformClick()
        MitAntworten(Sub() f.SpeichernToolStripMenuItem.PerformClick(), c)
        Using bild As New Bitmap(a)
            Assert.Equal(Color.Cyan.ToArgb(), bild.GetPixel(5, 5).ToArgb())
        End Using
        Using bild As New Bitmap(c)
            Assert.Equal(Color.Yellow.ToArgb(), bild.GetPixel(5, 5).ToArgb())
        End Using
    End Sub

    ''' <summary>
    ''' Save As picks the format from an ending in capitals too; an unknown ending writes nothing,
    ''' and Save then asks for a name again.
    ''' </summary>
    <Fact>
    Sub Speichern_unter_mit_grosser_und_unbekannter_Endung()
        Dim ordner As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))).FullName
        Dim f As form_mainform = Oeffne(Flach(10, 10, Color.Red))
        MitAntworten(Sub() f.SpeichernAlsToolStripMenuItem.PerformClick(), Path.Combine(ordner, "A.PNG"))
        Using bild As Image = Image.FromFile(Path.Combine(ordner, "A.PNG"))
            Assert.Equal(Imaging.ImageFormat.Png, bild.RawFormat)
        End Using

        Oeffne(Flach(10, 10, Color.Blue))
        MitAntworten(Sub() f.SpeichernAlsToolStripMenuItem.PerformClick(), Path.Combine(ordner, "b.xyz"))
        Assert.Equal(1, Directory.GetFiles(ordner).Length)
        Assert.NotEmpty(MitDialogen(Sub() f.SpeichernToolStripMenuItem.PerformClick()))
    End Sub

    ''' <summary>
    ''' Edit -> Copy, Negative, Edit -> Paste shows the copied picture and Save As writes it; a
    ''' second Paste after another change gives it again.
    ''' </summary>
    <Fact>
    Sub Einfuegen_bringt_das_kopierte_Bild()
        Dim ziel As String = Path.Combine(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))).FullName, "kopie.png")
        Dim f As form_mainform = Oeffne(Flach(10, 10, Color.Red))
        f.KopierenToolStripMenuItem.PerformClick()
        f.InvertierenToolStripMenuItem.PerformClick()
        f.EinfügenToolStripMenuItem.PerformClick()
        Assert.Equal(Color.Red.ToArgb(), CType(f.bildanzeige.Image, Bitmap).GetPixel(5, 5).ToArgb())
        MitAntworten(Sub() f.SpeichernAlsToolStripMenuItem.PerformClick(), ziel)
        Using bild As New Bitmap(ziel)
            Assert.Equal(Color.Red.ToArgb(), bild.GetPixel(5, 5).ToArgb())
        End Using
        f.InvertierenToolStripMenuItem.PerformClick()
        f.EinfügenToolStripMenuItem.PerformClick()
        Assert.Equal(Color.Red.ToArgb(), f.bild.GetPixel(5, 5).ToArgb())
    End Sub
End Class
