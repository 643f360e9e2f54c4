Imports System.Reflection
Imports Foto_Editor

''' <summary>
''' Extra -> Log and Console, Help -> About and the "?" in Options -> Settings.
''' </summary>
Public Class InfofensterTests

    ''' <summary>
    ''' Gives the last form of type T in Application.OpenForms, for windows the tests reach only
    ''' while they are open rather than through a default instance; Last throws
    ''' InvalidOperationException when none is open, which fails the test at once.
    ''' </summary>
    Private Shared Function Offen(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().Last()
    End Function

    <Fact>
    Sub Log_zeigt_das_Oeffnen_des_Bildes()
        ' Oeffne sets f.dateipfad to the new temporary file before opening it, so the log line
        ' expected below names exactly this file.
        Dim f As form_mainform = Oeffne(Flach(5, 5, Color.Red))
        f.LogToolStripMenuItem.PerformClick()
        Dim log As form_textwindow = Offen(Of form_textwindow)()
        Try
            Assert.Equal("Log-File", log.Text)
            Assert.Contains("Picture opened: " & f.dateipfad, log.TextBox1.Text)
            Assert.True(log.TextBox1.ReadOnly)
        Finally
            ' Closed in Finally even when an assertion fails, since all tests share the one main
            ' window on one thread and a leftover log window would stay open into later tests.
            log.Close()
        End Try
    End Sub

    <Fact>
    Sub Console_folgt_neuen_Eintraegen()
        Dim f As form_mainform = Haupt()
        f.ConsoleToolStripMenuItem.PerformClick()
        Dim konsole As form_console = Foto_Editor.My.MyProject.Forms.form_console
        Try
            ' Erst nach dem Öffnen der Konsole geschrieben.
            Oeffne(Flach(6, 6, Color.Green))
            ' Warte lets messages run for up to five seconds, so the entry still counts if it
            ' reaches the text box late; the picture is opened only after the console, so the text
            ' can only come from following new entries.
            Assert.True(Warte(Function() konsole.TextBox1.Text.Contains("Picture opened: " & f.dateipfad)))
        Finally
            konsole.Close()
        End Try
    End Sub

    <Fact>
    Sub Einstellungen_Hinweis_zeigt_Text_und_schliesst_mit_OK()
        Dim f As form_mainform = Haupt()
        f.ZeicheneinstellungenToolStripMenuItem.PerformClick()
        Dim einst As form_zeichneneinst = Foto_Editor.My.MyProject.Forms.form_zeichneneinst
        Try
            ' Klick auf das "?"-Bild, wie die Maus ihn auslöst.
            GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(einst.PictureBox1, {EventArgs.Empty})
            Dim hilfe As form_helpdialog = Offen(Of form_helpdialog)()
            Assert.Equal("You can choose if you want AnitAliasing activated or not.", hilfe.TextBox1.Text)
            hilfe.okbut.PerformClick()
            ' OK must close the dialog for good: the test expects a disposed form, not one merely
            ' hidden.
            Assert.True(hilfe.IsDisposed)
        Finally
            einst.Close()
        End Try
    End Sub

    <Fact>
    Sub Ueber_zeigt_Titel_und_Version()
        Dim f As form_mainform = Haupt()
        f.ÜberToolStripMenuItem.PerformClick()
        Dim ueber As form_ueber = Foto_Editor.My.MyProject.Forms.form_ueber
        Try
            Assert.Equal(f.Text, ueber.Label1.Text)
            ' The expected line is built from the version of the assembly holding form_mainform,
            ' so it stays right whatever version the build carries.
            Assert.Equal("Version " & GetType(form_mainform).Assembly.GetName().Version.ToString(), ueber.Label2.Text)
        Finally
            ueber.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Help -> Support Project: its link opens the homepage as Help -> Homepage does, through
    ''' xdg-open where the system cannot open a web address itself. The test's own xdg-open comes
    ''' first on the PATH and writes down the address.
    ''' </summary>
    <Fact>
    Sub Projekt_unterstuetzen_Link_oeffnet_die_Homepage()
        Dim f As form_mainform = Haupt()
        Dim ordner As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))).FullName
        Dim protokoll As String = Path.Combine(ordner, "adresse.txt")
        ' The script writes its first argument, the address, into protokoll; lines end in vbLf and
        ' the path is single-quoted for sh.
        File.WriteAllText(Path.Combine(ordner, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" > '" & protokoll & "'" & vbLf)
        Process.Start("chmod", "+x " & Path.Combine(ordner, "xdg-open")).WaitForExit()
        Dim alt As String = Environment.GetEnvironmentVariable("PATH")
        ' Prepends the folder with the Unix separator ':' so this xdg-open is found before any
        ' other; Finally puts the old PATH back.
        Environment.SetEnvironmentVariable("PATH", ordner & ":" & alt)
        f.SpendenToolStripMenuItem.PerformClick()
        Dim spenden As form_spenden = Foto_Editor.My.MyProject.Forms.form_spenden
        Try
            ' MitDialogen closes any modal window the click opens and returns its texts, so an
            ' empty list means no message box appeared.
            Dim texte As List(Of String) = MitDialogen(Sub() GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(spenden.LinkLabel1, {New LinkLabelLinkClickedEventArgs(spenden.LinkLabel1.Links(0))}))
            Assert.Empty(texte)
            Assert.True(Warte(Function() File.Exists(protokoll) AndAlso File.ReadAllText(protokoll).StartsWith("http://")))
        Finally
            Environment.SetEnvironmentVariable("PATH", alt)
            spenden.Close()
        End Try
    End Sub

    <Fact>
    Sub Feedback_Link_nennt_die_Adresse()
        Dim f As form_mainform = Haupt()
        Dim texte As List(Of String) = MitDialogen(Sub() GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.LinkLabel1, {New LinkLabelLinkClickedEventArgs(f.LinkLabel1.Links(0))}))
        Assert.Contains("Feedback", texte)
        Assert.Contains(texte, Function(t) t.Contains("E-Mail: feedback@mail.example"))
    End Sub
End Class
