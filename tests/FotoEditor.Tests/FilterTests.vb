Imports Foto_Editor

''' <summary>
''' The Filters menu through its own items and the language items.
''' </summary>
Public Class FilterTests

    ''' <summary>
    ''' Clicks the main window's menu item of that name (its Friend WithEvents property).
    ''' </summary>
    Private Shared Sub Klick(ByVal f As form_mainform, ByVal name As String)
        Dim eintrag As Object = GetType(form_mainform).GetProperty(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(f)
        CType(eintrag, ToolStripMenuItem).PerformClick()
    End Sub

    ''' <summary>
    ''' A picture of w x h, gray 100 left of x = w / 2 and gray 200 from there on.
    ''' </summary>
    Private Shared Function Kante(ByVal w As Integer, ByVal h As Integer) As Bitmap
        Dim b As Bitmap = Flach(w, h, Color.FromArgb(100, 100, 100))
        Using g As Graphics = Graphics.FromImage(b)
            g.FillRectangle(New SolidBrush(Color.FromArgb(200, 200, 200)), w \ 2, 0, w, h)
        End Using
        Return b
    End Function

    <Theory>
    <InlineData("InvertierenToolStripMenuItem", 10, 20, 30, 245, 235, 225)>
    <InlineData("Graustufe1ToolStripMenuItem1", 30, 60, 90, 60, 60, 60)>
    <InlineData("Graustufe2ToolStripMenuItem1", 200, 100, 0, 119, 119, 119)>
    <InlineData("SepiaToolStripMenuItem", 100, 100, 100, 135, 120, 94)>
    <InlineData("RotToolStripMenuItem", 10, 20, 30, 10, 0, 0)>
    <InlineData("MehrToolStripMenuItem", 64, 128, 255, 101, 161, 255)>
    <InlineData("GrauToolStripMenuItem", 200, 50, 10, 127, 127, 127)>
    <InlineData("Blendeffekt1ToolStripMenuItem", 70, 70, 70, 80, 80, 80)>
    <InlineData("Blendeffekt2ToolStripMenuItem", 70, 70, 70, 112, 112, 112)>
    Sub Menue_rechnet_die_Farbe_jedes_Pixels(ByVal item As String, ByVal r As Integer, ByVal g As Integer, ByVal b As Integer,
                                             ByVal r2 As Integer, ByVal g2 As Integer, ByVal b2 As Integer)
        Dim f As form_mainform = Oeffne(Flach(10, 10, Color.FromArgb(r, g, b)))
        Klick(f, item)
        Etwa(r2, g2, b2, f.bild.GetPixel(5, 5))
        Etwa(r2, g2, b2, CType(f.bildanzeige.Image, Bitmap).GetPixel(4, 6))
    End Sub

    ''' <summary>
    ''' Sharpen keeps the flat parts and steepens the edge, also in the lower part of a tall
    ''' picture and on a wide one.
    ''' </summary>
    <Theory>
    <InlineData(60, 10)>
    <InlineData(10, 60)>
    Sub Schaerfe_steilt_die_Kante_und_laesst_Flaechen(ByVal w As Integer, ByVal h As Integer)
        Dim f As form_mainform = Oeffne(Kante(w, h))
        Klick(f, "SchärfeToolStripMenuItem1")
        Dim e As Integer = w \ 2, y As Integer = h - 3
        Etwa(100, 100, 100, f.bild.GetPixel(e - 2, y))
        Etwa(33, 33, 33, f.bild.GetPixel(e - 1, y))
        Etwa(255, 255, 255, f.bild.GetPixel(e, y))
        Etwa(200, 200, 200, f.bild.GetPixel(e + 2, y))
    End Sub

    ''' <summary>
    ''' The other kernels at the edge: x is the column relative to the edge, v the gray it gets.
    ''' The "more" items run twice, which reaches one column further.
    ''' </summary>
    <Theory>
    <InlineData("UnschärfeToolStripMenuItem1", -1, 133)>
    <InlineData("MehrUnschärfeToolStripMenuItem", -2, 111)>
    <InlineData("GaussToolStripMenuItem", -1, 125)>
    <InlineData("MehrSchärfeToolStripMenuItem", -2, 145)>
    Sub Kernel_Menue_an_der_Kante(ByVal item As String, ByVal x As Integer, ByVal v As Integer)
        Dim f As form_mainform = Oeffne(Kante(20, 12))
        Klick(f, item)
        Etwa(v, v, v, f.bild.GetPixel(10 + x, 6))
    End Sub

    <Fact>
    Sub Unschaerfe_laesst_den_linken_und_rechten_Rand()
        ' Mehr als doppelt so breit wie hoch: das Fenster läuft nicht über das Bild hinaus
        Dim b As Bitmap = Flach(30, 12, Color.Red)
        Using g As Graphics = Graphics.FromImage(b)
            g.FillRectangle(Brushes.Blue, 15, 0, 15, 12)
        End Using
        Dim f As form_mainform = Oeffne(b)
        Klick(f, "UnschärfeToolStripMenuItem1")
        Assert.Equal(Color.Red.ToArgb(), f.bild.GetPixel(0, 6).ToArgb())
        Assert.Equal(Color.Blue.ToArgb(), f.bild.GetPixel(29, 6).ToArgb())
        Assert.True(f.bild.GetPixel(14, 6).R > 0 AndAlso f.bild.GetPixel(14, 6).B > 0)
    End Sub

    <Fact>
    Sub Autom_Optimieren_streckt_jeden_Kanal_auf_0_bis_255()
        Dim b As Bitmap = Flach(10, 10, Color.FromArgb(50, 100, 50))
        b.SetPixel(3, 3, Color.FromArgb(200, 100, 125))
        b.SetPixel(4, 4, Color.FromArgb(125, 100, 200))
        Dim f As form_mainform = Oeffne(b)
        Klick(f, "AutomOptimierenToolStripMenuItem")
        ' Grün hat nur den Wert 100 und bleibt.
        Assert.Equal(Color.FromArgb(0, 100, 0), f.bild.GetPixel(0, 0))
        Assert.Equal(Color.FromArgb(255, 100, 128), f.bild.GetPixel(3, 3))
        Assert.Equal(Color.FromArgb(128, 100, 255), f.bild.GetPixel(4, 4))
    End Sub

    <Fact>
    Sub Sprachmenues_schalten_die_Menues_um()
        Dim f As form_mainform = Haupt()
        f.DeutschToolStripMenuItem.PerformClick()
        Assert.Equal("Datei", f.DateiToolStripMenuItem.Text)
        Assert.Equal("Invertieren", f.InvertierenToolStripMenuItem.Text)
        f.EnglishToolStripMenuItem.PerformClick()
        Assert.Equal("File", f.DateiToolStripMenuItem.Text)
        Assert.Equal("Invert", f.InvertierenToolStripMenuItem.Text)
    End Sub
End Class
