Imports Foto_Editor
Imports System.Drawing.Printing

''' <summary>
''' File -> Print and Print Preview, Edit -> Refresh, View, the status bar's zoom and Help -> Help.
''' </summary>
Public Class MenueTests

    ''' <summary>
    ''' PrintDocument.Print needs a printer under Mono (it reads the paper size of the printer), so
    ''' the page is asked for as Print asks for it: through the document's PrintPage event.
    ''' </summary>
    <Fact>
    Sub Drucken_zeichnet_das_Bild_oben_links_auf_die_Seite()
        Dim f As form_mainform = Oeffne(Flach(30, 20, Color.Red))
        Dim seite As Bitmap = Flach(100, 100, Color.White)
        Using g As Graphics = Graphics.FromImage(seite)
            Dim e As New PrintPageEventArgs(g, New Rectangle(10, 10, 80, 80), New Rectangle(0, 0, 100, 100), Nothing)
            GetType(PrintDocument).GetMethod("OnPrintPage", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.PrintDocument1, {e})
        End Using
        Assert.Equal(Color.Red.ToArgb(), seite.GetPixel(0, 0).ToArgb())
        Assert.Equal(Color.Red.ToArgb(), seite.GetPixel(29, 19).ToArgb())
        Assert.Equal(Color.White.ToArgb(), seite.GetPixel(30, 5).ToArgb())
        Assert.Equal(Color.White.ToArgb(), seite.GetPixel(5, 20).ToArgb())
    End Sub

    ''' <summary>
    ''' The preview window opens on the picture's document (without a printer Mono shows no page).
    ''' </summary>
    <Fact>
    Sub Druckvorschau_zeigt_das_Dokument_des_Bildes()
        Dim f As form_mainform = Oeffne(Flach(30, 20, Color.Red))
        f.PrintPreviewDialog1.Document = Nothing
        Dim titel As List(Of String) = MitDialogen(Sub() f.DruckvorschauToolStripMenuItem.PerformClick())
        ' Das erste Fenster, das sich öffnete, war die Vorschau
        Assert.Equal(f.PrintPreviewDialog1.Text, titel(0))
        Assert.Same(f.PrintDocument1, f.PrintPreviewDialog1.Document)
    End Sub

    ''' <summary>
    ''' Mark shows a part in the preview; Refresh shows the whole picture again.
    ''' </summary>
    <Fact>
    Sub Aktualisieren_zeigt_wieder_das_ganze_Bild()
        Dim f As form_mainform = Oeffne(Flach(40, 30, Color.Green))
        f.MarkierenToolStripMenuItem.PerformClick()
        Ziehe(f, 5, 5, 25, 15)
        Assert.Equal(New Size(20, 10), f.Usc_sidebar1.vorschaupic.Image.Size)
        f.RefreshToolStripMenuItem.PerformClick()
        Assert.Same(f.bild, f.Usc_sidebar1.vorschaupic.Image)
        Assert.Same(f.bild, f.bildanzeige.Image)
    End Sub

    <Fact>
    Sub Ansicht_blendet_Werkzeugleiste_Statusleiste_und_Seitenleiste_aus_und_ein()
        Dim f As form_mainform = Haupt()
        Dim menues As ToolStripMenuItem() = {f.ToolbarToolStripMenuItem, f.StatusleisteToolStripMenuItem, f.SidebarToolStripMenuItem}
        Dim leisten As Control() = {f.Usc_toolbox1, f.StatusStrip1, f.Usc_sidebar1}
        For i As Integer = 0 To 2
            menues(i).PerformClick()
            Assert.False(leisten(i).Visible)
            menues(i).PerformClick()
            Assert.True(leisten(i).Visible)
        Next
    End Sub

    <Fact>
    Sub Verkleinern_in_Schritten_von_5_Prozent_bis_50()
        Dim f As form_mainform = Oeffne(Flach(40, 20, Color.Red))
        f.zoomoutbut.PerformClick()
        Assert.Equal(New Size(38, 19), f.bild.Size)
        Assert.Equal("38 x 19", f.reslbl1.Text)
        Assert.Equal("95", f.zoomlbl1.Text)
        For i As Integer = 1 To 11
            f.zoomoutbut.PerformClick()
        Next
        Assert.Equal(New Size(20, 10), f.bild.Size)
        Assert.Equal("50", f.zoomlbl1.Text)
        Assert.Equal(Color.Red.ToArgb(), f.bild.GetPixel(10, 5).ToArgb())

        ' Zurück auf 100: jede Stufe rechnet aus dem Bild bei 100, die Streifen bleiben scharf
        Dim streifen As Bitmap = Flach(40, 20, Color.Black)
        For x As Integer = 0 To 39 Step 2
            streifen.SetPixel(x, 10, Color.White)
        Next
        Oeffne(streifen)
        For i As Integer = 1 To 8
            If i <= 4 Then f.zoomoutbut.PerformClick() Else f.zoominbut.PerformClick()
        Next
        Assert.Equal(Color.White.ToArgb(), f.bild.GetPixel(20, 10).ToArgb())
        Assert.Equal(Color.Black.ToArgb(), f.bild.GetPixel(21, 10).ToArgb())
    End Sub

    <Fact>
    Sub Hilfe_zeigt_das_Hilfefenster()
        Haupt().HilfeToolStripMenuItem1.PerformClick()
        Dim hilfe As form_hilfefenster = Foto_Editor.My.MyProject.Forms.form_hilfefenster
        Try
            Assert.True(hilfe.Visible)
            Assert.Contains("toolbar, the statusbar and the sidebar", hilfe.TextBox1.Text)
        Finally
            hilfe.Close()
        End Try
    End Sub
End Class
