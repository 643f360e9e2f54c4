''' <summary>
''' Relabels the main window's menus and submenus, plus the title label of the brush-selection
''' panel, by assigning fixed German captions to each item's Text property. class_englisch below
''' does the same with English strings. Neither class keeps any state. What is on screen is the set
''' of captions from whichever SetLanguage ran last, and any item not named here keeps the text it
''' already had. A new menu entry on the form needs a line in each class, or it will not change when
''' the language is switched.
''' </summary>
Public Class class_deutsch
    ''' <summary>
    ''' Must run after the form's controls exist. It only sets Text, so shortcut keys, checked and
    ''' enabled states and event handlers stay as they are, and calling it again just rewrites the
    ''' same strings.
    ''' </summary>
    Sub SetLanguage()
        ' The captions go to whatever the name form_mainform resolves to, not to a form passed in.
        ' If that name is a form class, Visual Basic uses its default instance, and a separately
        ' created instance would keep its old captions.
        With form_mainform
            'DATEI
            .DateiToolStripMenuItem.Text = "Datei"
            .BearbeitenToolStripMenuItem.Text = "Bearbeiten"
            .AnsichtToolStripMenuItem.Text = "Ansicht"
            ' Tools has the same caption in both languages, so this line changes nothing after a
            ' switch, but it keeps the two routines covering the same members.
            .ToolsToolStripMenuItem.Text = "Tools"
            .EffekteToolStripMenuItem.Text = "Effekte"
            .BildToolStripMenuItem.Text = "Bild"
            .ExtrasToolStripMenuItem.Text = "Extras"
            .OptionenToolStripMenuItem.Text = "Optionen"
            .HilfeToolStripMenuItem.Text = "Hilfe"

            'Unterpunkte in Datei
            .NeuToolStripMenuItem.Text = "Neues Bild"
            .ÖffnenToolStripMenuItem.Text = "Öffnen"
            ' The ampersand is not shown; WinForms underlines the next letter as the access key.
            ' Here that makes Alt+Ö the key for this entry, while the English caption uses Alt+O.
            .ErweitertesÖffnenToolStripMenuItem.Text = "Erweitertes &Öffnen"
            .ZuletztGeöffnetToolStripMenuItem.Text = "Zuletzt geöffnet..."
            .ImportierenToolStripMenuItem.Text = "Importieren"
            .AusWebsiteToolStripMenuItem.Text = "Aus Website..."
            .ExportierenToolStripMenuItem.Text = "Exportieren"
            .MobileGeräteToolStripMenuItem.Text = "Mobile Geräte"

            .SpeichernToolStripMenuItem.Text = "Speichern"
            .SpeichernAlsToolStripMenuItem.Text = "Speichern Als..."
            .DruckenToolStripMenuItem.Text = "Drucken"
            .DruckvorschauToolStripMenuItem.Text = "Druckvorschau"
            .SchließenToolStripMenuItem.Text = "Schließen"
            .BeendenToolStripMenuItem.Text = "Beenden"

            'Unterpunkte in Bearbeiten
            .RückgängigMachenToolStripMenuItem.Text = "Rückgangängig"
            .WiederherstellenToolStripMenuItem.Text = "Wiederholen"
            .KopierenToolStripMenuItem.Text = "Kopieren"
            .EinfügenToolStripMenuItem.Text = "Einfügen"
            .OriginalWiederherstellenToolStripMenuItem.Text = "Original Wiederherstellen"

            'Unterpunkte in Ansicht
            .ToolbarToolStripMenuItem.Text = "Toolbar"
            .StatusleisteToolStripMenuItem.Text = "Statusleiste"
            .SidebarToolStripMenuItem.Text = "Sidebar"

            'Unterpunkte in Extras
            .BildASCIIToolStripMenuItem.Text = "Bild zu ASCII"

            'Unterpunkte in Effekte
            .AutomOptimierenToolStripMenuItem.Text = "Autom. Optimieren"
            .FarbeToolStripMenuItem.Text = "Farbe"
            .InvertierenToolStripMenuItem.Text = "Invertieren"
            ' The trailing 1 in these member names is part of the names as declared on the form
            ' and must be kept exactly as written.
            .GraustufenToolStripMenuItem1.Text = "Graustufen"
            .Graustufe1ToolStripMenuItem1.Text = "Graustufe 1"
            .Graustufe2ToolStripMenuItem1.Text = "Graustufe 2"
            .SepiaToolStripMenuItem.Text = "Sepia"
            .RotToolStripMenuItem.Text = "Rot"
            .GrünToolStripMenuItem.Text = "Grün"
            .BlauToolStripMenuItem.Text = "Blau"
            .FarbeTauschenToolStripMenuItem.Text = "Farbe tauschen"
            ' These are two distinct items that both show "Schärfe", so each needs its own
            ' assignment; the two Unschärfe items below work the same way.
            .SchärfeToolStripMenuItem.Text = "Schärfe"
            .SchärfeToolStripMenuItem1.Text = "Schärfe"
            .MehrSchärfeToolStripMenuItem.Text = "Mehr Schärfe"
            .VerwischenToolStripMenuItem.Text = "Unschärfe"
            .UnschärfeToolStripMenuItem1.Text = "Unschärfe"
            .MehrUnschärfeToolStripMenuItem.Text = "Mehr Unschärfe"
            ' Captions do not follow the member names (GrellesLicht gets "Blendeffekt"), so find
            ' an entry by its member name rather than by the text the user sees.
            .GrellesLichtToolStripMenuItem.Text = "Blendeffekt"
            .Blendeffekt1ToolStripMenuItem.Text = "Blendeffekt 1"
            .Blendeffekt2ToolStripMenuItem.Text = "Blendeffekt 2"
            ' In German both of these items show "Verzerren", while the English routine gives them
            ' different captions.
            .VerzerrenVerToolStripMenuItem.Text = "Verzerren"
            .VerzerrenToolStripMenuItem.Text = "Verzerren"
            .VerpixelnToolStripMenuItem.Text = "Verpixeln"
            .PrägenToolStripMenuItem.Text = "Prägen"
            .ColorMatrixToolStripMenuItem.Text = "Farbmatrix"
            .HelligkeitToolStripMenuItem.Text = "Helligkeit"
            .KontrastToolStripMenuItem1.Text = "Kontrast"
            .FarbtonToolStripMenuItem.Text = "Farbbalance"

            .DrehenToolStripMenuItem1.Text = "Drehen"
            .SpiegelnToolStripMenuItem1.Text = "Spiegeln"
            .GrößeÄndernToolStripMenuItem.Text = "Größe ändern..."

            'Unterpunkte in Optionen
            .ZeicheneinstellungenToolStripMenuItem.Text = "Zeicheneinstellungen"
            .SprachenToolStripMenuItem.Text = "Sprachen"

            'Unterpunkte in Hilfe
            .HilfeToolStripMenuItem1.Text = "Hilfe"
            .HomepageToolStripMenuItem.Text = "Homepage"
            .ÜberToolStripMenuItem.Text = "Über..."

            'Sizebarcontrols
            .Usc_pinselauswahl1.titellabel1.Text = "Pinsel"

        End With
    End Sub
End Class
''' <summary>
''' English counterpart of class_deutsch. It writes the same items in the same order.
''' </summary>
Public Class class_englisch
    ''' <summary>
    ''' Running this after the German routine replaces every caption that routine set, because both
    ''' routines assign exactly the same members, including the brush panel title.
    ''' </summary>
    Sub SetLanguage()

        With form_mainform
            'DATEI
            .DateiToolStripMenuItem.Text = "File"
            .BearbeitenToolStripMenuItem.Text = "Edit"
            .AnsichtToolStripMenuItem.Text = "View"
            .ToolsToolStripMenuItem.Text = "Tools"
            .EffekteToolStripMenuItem.Text = "Effects"
            .BildToolStripMenuItem.Text = "Image"
            .ExtrasToolStripMenuItem.Text = "Extras"
            .OptionenToolStripMenuItem.Text = "Options"
            .HilfeToolStripMenuItem.Text = "Help"

            'Unterpunkte in Datei
            .NeuToolStripMenuItem.Text = "New Image"
            .ÖffnenToolStripMenuItem.Text = "Open"
            ' Here the access key becomes Alt+O, where the German caption gives Alt+Ö.
            .ErweitertesÖffnenToolStripMenuItem.Text = "Advanced &Open"
            .ZuletztGeöffnetToolStripMenuItem.Text = "Recent Files..."
            .ImportierenToolStripMenuItem.Text = "Import"
            .AusWebsiteToolStripMenuItem.Text = "From Website..."
            ' Export, Mobile Devices and the brush panel title below are set in class_deutsch too.
            .ExportierenToolStripMenuItem.Text = "Export"
            .MobileGeräteToolStripMenuItem.Text = "Mobile Devices"

            .SpeichernToolStripMenuItem.Text = "Save"
            .SpeichernAlsToolStripMenuItem.Text = "Save As..."
            .DruckenToolStripMenuItem.Text = "Print"
            .DruckvorschauToolStripMenuItem.Text = "Print Preview"
            .SchließenToolStripMenuItem.Text = "Close"
            .BeendenToolStripMenuItem.Text = "Exit"

            'Unterpunkte in Bearbeiten
            .RückgängigMachenToolStripMenuItem.Text = "Undo"
            .WiederherstellenToolStripMenuItem.Text = "Redo"
            .KopierenToolStripMenuItem.Text = "Copy"
            .EinfügenToolStripMenuItem.Text = "Paste"
            .OriginalWiederherstellenToolStripMenuItem.Text = "Restore Image"

            'Unterpunkte in Ansicht
            .ToolbarToolStripMenuItem.Text = "Toolbar"
            .StatusleisteToolStripMenuItem.Text = "Statusbar"
            .SidebarToolStripMenuItem.Text = "Sidebar"

            'Unterpunkte in Extras
            .BildASCIIToolStripMenuItem.Text = "Image to ASCII"

            'Unterpunkte in Effekte
            .AutomOptimierenToolStripMenuItem.Text = "Auto Optimize"
            .FarbeToolStripMenuItem.Text = "Color"
            .InvertierenToolStripMenuItem.Text = "Invert"
            .GraustufenToolStripMenuItem1.Text = "Grayscale"
            .Graustufe1ToolStripMenuItem1.Text = "Grayscale 1"
            .Graustufe2ToolStripMenuItem1.Text = "Grayscale 2"
            .SepiaToolStripMenuItem.Text = "Sepia"
            .RotToolStripMenuItem.Text = "Red"
            .GrünToolStripMenuItem.Text = "Green"
            .BlauToolStripMenuItem.Text = "Blue"
            ' The English captions of the effect entries are not literal translations of the
            ' member names, so keep the member name on the left and change only the string.
            .FarbeTauschenToolStripMenuItem.Text = "Change Color"
            .SchärfeToolStripMenuItem.Text = "Sharpen"
            .SchärfeToolStripMenuItem1.Text = "Sharpen"
            .MehrSchärfeToolStripMenuItem.Text = "Sharpen More"
            .VerwischenToolStripMenuItem.Text = "Blur"
            .UnschärfeToolStripMenuItem1.Text = "Blur"
            .MehrUnschärfeToolStripMenuItem.Text = "Blur More"
            .GrellesLichtToolStripMenuItem.Text = "Brighten"
            .Blendeffekt1ToolStripMenuItem.Text = "Brighten 1"
            .Blendeffekt2ToolStripMenuItem.Text = "Brighten 2"
            .VerzerrenVerToolStripMenuItem.Text = "Skew"
            ' This item and the one above show "Skew" and "Linear" in English but share one
            ' caption in German.
            .VerzerrenToolStripMenuItem.Text = "Linear"
            ' The member is named for pixelation but is captioned "Noise"; users see only the
            ' caption.
            .VerpixelnToolStripMenuItem.Text = "Noise"
            .PrägenToolStripMenuItem.Text = "Emboss"
            .ColorMatrixToolStripMenuItem.Text = "Color Matrix"
            .HelligkeitToolStripMenuItem.Text = "Brightness"
            .KontrastToolStripMenuItem1.Text = "Contrast"
            .FarbtonToolStripMenuItem.Text = "Color Balance"

            .DrehenToolStripMenuItem1.Text = "Rotate"
            .SpiegelnToolStripMenuItem1.Text = "Flip"
            .GrößeÄndernToolStripMenuItem.Text = "Change Size..."

            'Unterpunkte in Optionen
            .ZeicheneinstellungenToolStripMenuItem.Text = "Draw Options"
            .SprachenToolStripMenuItem.Text = "Languages"

            'Unterpunkte in Hilfe
            .HilfeToolStripMenuItem1.Text = "Help"
            .HomepageToolStripMenuItem.Text = "Homepage"
            .ÜberToolStripMenuItem.Text = "About..."

            'Sizebarcontrols
            .Usc_pinselauswahl1.titellabel1.Text = "Paintbrushes"



        End With
    End Sub
End Class
