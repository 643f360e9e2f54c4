Imports Foto_Editor

''' <summary>
''' The adjustment windows, each opened from its menu item and run through its own Apply.
''' </summary>
Public Class AdjustmentTests

    ''' <summary>
    ''' The program's default instances of its windows, which its menu items show.
    ''' </summary>
    Private Shared Function Fenster() As Foto_Editor.My.MyProject.MyForms
        ' My.Forms makes each default window on first access and returns that same instance
        ' afterwards, so the tests reach the window the menu click has just opened.
        Return Foto_Editor.My.MyProject.Forms
    End Function

    ''' <summary>
    ''' A picture of 10 x 10 in farbe whose pixel (3, 3) is punkt.
    ''' </summary>
    Private Shared Function MitPunkt(ByVal farbe As Color, ByVal punkt As Color) As Bitmap
        Dim b As Bitmap = Flach(10, 10, farbe)
        b.SetPixel(3, 3, punkt)
        Return b
    End Function

    ''' <summary>
    ''' Writes text into a new temporary effect file.
    ''' </summary>
    Private Shared Function Effektdatei(ByVal text As String) As String
        Dim pfad As String = Path.GetTempFileName()
        ' GetTempFileName has already created the empty file; WriteAllText overwrites it with the
        ' effect text.
        File.WriteAllText(pfad, text)
        Return pfad
    End Function

    <Fact>
    Sub Helligkeit_minus_30_dunkelt_ab_und_bleibt_bei_0()
        ' Each channel drops by 30 and is held at 0: red 10 and green 20 would go negative, blue
        ' 240 becomes 210.
        Dim f As form_mainform = Oeffne(Flach(10, 10, Color.FromArgb(10, 20, 240)))
        f.HelligkeitToolStripMenuItem.PerformClick()
        Fenster.form_helligkeit.tb1.Value = -30
        Fenster.form_helligkeit.okbut.PerformClick()
        Fenster.form_helligkeit.Close()
        Etwa(0, 0, 210, f.bild.GetPixel(5, 5))
        ' The shown image is checked too, so the change must reach bildanzeige as well as bild.
        Etwa(0, 0, 210, CType(f.bildanzeige.Image, Bitmap).GetPixel(5, 5))
    End Sub

    <Fact>
    Sub Kontrast_vergroessert_den_Abstand_um_Mittelgrau()
        ' Every pixel but (3, 3) keeps the darker grey, so one picture checks both sides of
        ' mid-grey.
        Dim f As form_mainform = Oeffne(MitPunkt(Color.FromArgb(100, 100, 100), Color.FromArgb(150, 150, 150)))
        f.KontrastToolStripMenuItem1.PerformClick()
        Fenster.form_kontrast.tb1.Value = 50
        Fenster.form_kontrast.okbut.PerformClick()
        Fenster.form_kontrast.Close()
        ' Faktor 1.5 um 127.5: 100 wird 86, 150 wird 161.
        Etwa(86, 86, 86, f.bild.GetPixel(0, 0))
        Etwa(161, 161, 161, f.bild.GetPixel(3, 3))
    End Sub

    <Fact>
    Sub Farbbalance_rot_plus_40_aendert_nur_R()
        Dim f As form_mainform = Oeffne(Flach(10, 10, Color.FromArgb(100, 100, 100)))
        f.FarbtonToolStripMenuItem.PerformClick()
        Fenster.form_colorbalance.tbrot.Value = 40
        Fenster.form_colorbalance.okbut.PerformClick()
        Fenster.form_colorbalance.Close()
        ' Only red moves, 100 + 40 = 140; green and blue keep 100.
        Etwa(140, 100, 100, f.bild.GetPixel(5, 5))
    End Sub

    <Fact>
    Sub Gamma_benutzerdefiniert_2_hellt_auf()
        Dim f As form_mainform = Oeffne(Flach(10, 10, Color.FromArgb(64, 64, 64)))
        f.BenutzerdefiniertToolStripMenuItem.PerformClick()
        ' The slider value 20 stands for gamma 2.0 as the expected value uses it: 64 / 255 is
        ' about 0.251, its square root 0.501, times 255 gives 127.8, so 128.
        Fenster.form_gammaeffekt.tb1.Value = 20
        Fenster.form_gammaeffekt.okbut.PerformClick()
        Fenster.form_gammaeffekt.Close()
        ' 255 * (64 / 255) ^ (1 / 2.0)
        Etwa(128, 128, 128, f.bild.GetPixel(5, 5))
    End Sub

    <Fact>
    Sub Farbfilter_klemmt_jeden_Kanal()
        Dim f As form_mainform = Oeffne(Flach(10, 10, Color.FromArgb(10, 128, 250)))
        f.FarbfilterToolStripMenuItem.PerformClick()
        Fenster.form_farbfilter.tbrotmin.Value = 50
        Fenster.form_farbfilter.tbblaumax.Value = 200
        Fenster.form_farbfilter.okbut.PerformClick()
        Fenster.form_farbfilter.Close()
        ' Red 10 is lifted to the minimum 50, green 128 lies within its limits, blue 250 is cut to
        ' the maximum 200; the exact comparison allows no rounding.
        Assert.Equal(Color.FromArgb(50, 128, 200).ToArgb(), f.bild.GetPixel(5, 5).ToArgb())
    End Sub

    ''' <summary>
    ''' The colour under the colour chooser is offered first; only exactly that colour changes.
    ''' </summary>
    <Fact>
    Sub Farbe_tauschen_ersetzt_genau_eine_Farbe()
        Dim alt As Color = Color.FromArgb(200, 10, 10), fast As Color = Color.FromArgb(201, 10, 10)
        Dim b As Bitmap = MitPunkt(Color.Green, alt)
        b.SetPixel(4, 4, fast)
        Dim f As form_mainform = Oeffne(b)
        ' farbepic1 holds the chooser colour the window offers, so it is set before the menu
        ' click.
        f.Usc_sidebar1.farbepic1.BackColor = alt
        f.FarbeTauschenToolStripMenuItem.PerformClick()
        Fenster.form_farbetauschen.farbe2pic.BackColor = Color.Blue
        Fenster.form_farbetauschen.okbut.PerformClick()
        Fenster.form_farbetauschen.Close()
        Assert.Equal(Color.Blue.ToArgb(), f.bild.GetPixel(3, 3).ToArgb())
        ' (201, 10, 10) differs by one in red and must stay, so the match has no tolerance.
        Assert.Equal(fast.ToArgb(), f.bild.GetPixel(4, 4).ToArgb())
        Assert.Equal(Color.Green.ToArgb(), f.bild.GetPixel(0, 0).ToArgb())
    End Sub

    <Fact>
    Sub Farbmatrix_Identitaet_behaelt_und_Tausch_vertauscht_R_und_B()
        Dim f As form_mainform = Oeffne(Flach(10, 10, Color.FromArgb(10, 100, 200)))
        f.ColorMatrixToolStripMenuItem.PerformClick()
        ' The first Apply uses the text the window starts with; the unchanged pixel shows it is
        ' the identity.
        Fenster.form_colormatrix.okbut.PerformClick()
        Etwa(10, 100, 200, f.bild.GetPixel(5, 5))
        ' Rows one and three exchange red and blue; the window stays open, so this second Apply
        ' works on the picture the identity left.
        Fenster.form_colormatrix.matrixtxt.Text = "0 0 1 0 0" & vbCrLf & "0 1 0 0 0" & vbCrLf & "1 0 0 0 0" & vbCrLf & "0 0 0 1 0" & vbCrLf & "0 0 0 0 1"
        Fenster.form_colormatrix.okbut.PerformClick()
        Fenster.form_colormatrix.Close()
        Etwa(200, 100, 10, f.bild.GetPixel(5, 5))
    End Sub

    <Fact>
    Sub Farbmatrix_falsche_Zeile_wird_gemeldet_und_aendert_nichts()
        Dim f As form_mainform = Oeffne(Flach(10, 10, Color.FromArgb(10, 100, 200)))
        f.ColorMatrixToolStripMenuItem.PerformClick()
        ' The second row has only four numbers.
        Fenster.form_colormatrix.matrixtxt.Text = "1 0 0 0 0" & vbCrLf & "0 1 0 0" & vbCrLf & "0 0 1 0 0" & vbCrLf & "0 0 0 1 0" & vbCrLf & "0 0 0 0 1"
        Dim titel As List(Of String) = MitDialogen(Sub() Fenster.form_colormatrix.okbut.PerformClick())
        Fenster.form_colormatrix.Close()
        Assert.Contains("Error", titel)
        Assert.Equal(Color.FromArgb(10, 100, 200).ToArgb(), f.bild.GetPixel(5, 5).ToArgb())
    End Sub

    ''' <summary>
    ''' A sharpening kernel on gray a left of x = 10 and gray b from there on: each channel becomes
    ''' the weighted sum of the pixel and its four neighbours, divided by 3, plus 10.
    ''' </summary>
    <Fact>
    Sub Importierter_Effekt_rechnet_Kern_Teiler_und_Versatz()
        Const a As Integer = 90, b As Integer = 150
        Dim kante As Bitmap = Flach(20, 12, Color.FromArgb(a, a, a))
        Using g As Graphics = Graphics.FromImage(kante)
            ' The right half, x = 10 to 19, is grey b; all rows are alike, so row 6 is clear of
            ' the top and bottom edges.
            g.FillRectangle(New SolidBrush(Color.FromArgb(b, b, b)), 10, 0, 10, 12)
        End Using
        Dim f As form_mainform = Oeffne(kante)
        f.ImportierenToolStripMenuItem1.PerformClick()
        ' Three kernel rows, then divisor 3 and offset 10. The weights sum to 11 - 4 * 2 = 3,
        ' equal to the divisor, so a flat area keeps its grey and gains the offset: 90 becomes
        ' 100, 150 becomes 160.
        Fenster.form_importmatrix.DateiLaden(Effektdatei("0 -2 0" & vbLf & "-2 11 -2" & vbLf & "0 -2 0" & vbLf & "3" & vbLf & "10" & vbLf))
        Fenster.form_importmatrix.okbut.PerformClick()
        Fenster.form_importmatrix.Close()
        ' At x = 9 the right neighbour is b: 11 * 90 - 2 * (270 + 150) = 150, / 3 = 50, + 10 = 60.
        ' At x = 10 the left one is a: 11 * 150 - 2 * (90 + 450) = 570, / 3 = 190, + 10 = 200.
        Dim flaecheA As Integer = a + 10, links As Integer = (11 * a - 2 * (3 * a + b)) \ 3 + 10
        Dim rechts As Integer = (11 * b - 2 * (a + 3 * b)) \ 3 + 10, flaecheB As Integer = b + 10
        Assert.Equal(Color.FromArgb(flaecheA, flaecheA, flaecheA), f.bild.GetPixel(5, 6))
        Assert.Equal(Color.FromArgb(links, links, links), f.bild.GetPixel(9, 6))
        Assert.Equal(Color.FromArgb(rechts, rechts, rechts), f.bild.GetPixel(10, 6))
        Assert.Equal(Color.FromArgb(flaecheB, flaecheB, flaecheB), f.bild.GetPixel(15, 6))
    End Sub

    ''' <summary>
    ''' A divisor of 0.
    ''' </summary>
    <Fact>
    Sub Fehlerhafte_Effektdatei_wird_gemeldet_und_aendert_nichts()
        Dim f As form_mainform = Oeffne(MitPunkt(Color.FromArgb(100, 100, 100), Color.White))
        f.ImportierenToolStripMenuItem1.PerformClick()
        ' The fourth line, the divisor, is 0.
        Fenster.form_importmatrix.DateiLaden(Effektdatei("0 -2 0" & vbCrLf & "-2 11 -2" & vbCrLf & "0 -2 0" & vbCrLf & "0" & vbCrLf & "0"))
        Dim titel As List(Of String) = MitDialogen(Sub() Fenster.form_importmatrix.okbut.PerformClick())
        Fenster.form_importmatrix.Close()
        Assert.Contains("Error", titel)
        ' (2, 3) borders the white point, so an applied kernel would have moved it from 100.
        Assert.Equal(Color.FromArgb(100, 100, 100).ToArgb(), f.bild.GetPixel(2, 3).ToArgb())
        ' Das Bild ist nicht gesperrt geblieben.
        f.InvertierenToolStripMenuItem.PerformClick()
        ' Invert gives 255 - 100 = 155, so the picture still takes a further change after the
        ' failed run.
        Etwa(155, 155, 155, f.bild.GetPixel(2, 3))
    End Sub

    <Fact>
    Sub Reflektion_macht_das_Bild_100_Zeilen_hoeher()
        Dim f As form_mainform = Oeffne(Flach(30, 20, Color.Red))
        f.ReflektionToolStripMenuItem.PerformClick()
        Fenster.form_reflection.okbut.PerformClick()
        Fenster.form_reflection.Close()
        ' 20 rows plus 100 for the reflection; bildsize follows too, so the zoom works from 30 x
        ' 120.
        Assert.Equal(New Size(30, 120), f.bild.Size)
        Assert.Equal(New Size(30, 120), f.bildsize)
        Assert.Equal(Color.Red.ToArgb(), f.bild.GetPixel(15, 10).ToArgb())
    End Sub

    <Fact>
    Sub Groesse_50_Prozent_halbiert_beide_Seiten()
        Dim f As form_mainform = Oeffne(Flach(40, 20, Color.Red))
        f.GrößeÄndernToolStripMenuItem.PerformClick()
        Fenster.form_resize.prozentnud.Value = 50
        Fenster.form_resize.okbut.PerformClick()
        Fenster.form_resize.Close()
        Assert.Equal(New Size(20, 10), f.bild.Size)
        Assert.Equal(Color.Red.ToArgb(), f.bild.GetPixel(10, 5).ToArgb())
        ' 40 x 20 at 50 percent is 20 x 10, and the resolution label shows the new size.
        Assert.Equal("20 x 10", f.reslbl1.Text)
        ' Der Zoom geht von der neuen Größe aus.
        f.zoominbut.PerformClick()
        ' 21 x 10 is one zoom step from 20 x 10, not from the old 40 x 20.
        Assert.Equal(New Size(21, 10), f.bild.Size)
    End Sub
End Class
