Partial Public Class form_mainform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Designer-Code
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(form_mainform))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.reslbl1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.mauskoolbl = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator()
        Me.zoomoutbut = New System.Windows.Forms.ToolStripButton()
        Me.zoomlbl1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.zoominbut = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.pfadlbl = New System.Windows.Forms.ToolStripStatusLabel()
        Me.bildoeffnen1 = New System.Windows.Forms.OpenFileDialog()
        Me.bildinfobg1 = New System.ComponentModel.BackgroundWorker()
        Me.bildspeichern1 = New System.Windows.Forms.SaveFileDialog()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.bildanzeige = New System.Windows.Forms.PictureBox()
        Me.bildanzeigemenu1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.FarbeVerwendenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator()
        Me.WerkzeugToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MausToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator()
        Me.MarkierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AusschneidenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.StiftToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PinselToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PipetteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FüllenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LinieToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RechteckToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RechteckMitVerlaufToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KreisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KreisMitVerlaufToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LupeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextEinfügenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator()
        Me.ZwischenablageToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Slot1ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Slot2ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Slot3ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Slot4ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Slot5ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuLeiste1 = New System.Windows.Forms.MenuStrip()
        Me.DateiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NeuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BildToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GIFAnimationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ÖffnenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ErweitertesÖffnenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZuletztGeöffnetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.zpfadmenuitem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AusWebsiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ByteArrayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MobileGeräteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SpeichernToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpeichernAlsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.DruckenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DruckvorschauToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.BildeigenschaftenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.SchließenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.BeendenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BearbeitenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefreshToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator()
        Me.RückgängigMachenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WiederherstellenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.KopierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EinfügenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.OriginalWiederherstellenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnsichtToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolbarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusleisteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SidebarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BildASCIIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BilderÜbertragenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EffekteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutomOptimierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.FarbeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FarbfilterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.InvertierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GraustufenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Graustufe1ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Graustufe2ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SepiaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.RotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GrünToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BlauToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.FarbeTauschenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GammaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MehrToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WenigerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.BenutzerdefiniertToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SchärfeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SchärfeToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MehrSchärfeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerwischenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UnschärfeToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MehrUnschärfeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.GaussToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GrellesLichtToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Blendeffekt1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Blendeffekt2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerzerrenVerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SwirlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MoireToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SphereToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerzerrenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerpixelnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpezialToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TimeMachineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PixelateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrägenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GrauToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EdgeDetectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HorizontalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator32 = New System.Windows.Forms.ToolStripSeparator()
        Me.VerticalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReflektionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColorMatrixToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ImportierenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BildToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelligkeitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KontrastToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FarbtonToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.DrehenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpiegelnToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.GrößeÄndernToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExtrasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConsoleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZeicheneinstellungenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.SprachenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeutschToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnglishToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HilfeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HilfeToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator()
        Me.SpendenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.HomepageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ÜberToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Usc_sidebar1 = New Foto_Editor.usc_sidebar()
        Me.Usc_lupe1 = New Foto_Editor.usc_lupe()
        Me.Usc_toolbox1 = New Foto_Editor.usc_toolbox()
        Me.Usc_pinselauswahl1 = New Foto_Editor.usc_pinselauswahl()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.bildanzeige, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bildanzeigemenu1.SuspendLayout()
        Me.MenuLeiste1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StatusStrip1.BackgroundImage = My.Resources.Resources.dhobanner_blue
        Me.StatusStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator13, Me.ToolStripSeparator18, Me.reslbl1, Me.ToolStripSeparator24, Me.ToolStripSeparator9, Me.mauskoolbl, Me.ToolStripSeparator25, Me.ToolStripSeparator27, Me.zoomoutbut, Me.zoomlbl1, Me.ToolStripStatusLabel1, Me.zoominbut, Me.ToolStripSeparator10, Me.pfadlbl})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 749)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.StatusStrip1.Size = New System.Drawing.Size(1097, 23)
        Me.StatusStrip1.TabIndex = 1
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 23)
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(6, 23)
        '
        'reslbl1
        '
        Me.reslbl1.Name = "reslbl1"
        Me.reslbl1.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.reslbl1.Size = New System.Drawing.Size(41, 18)
        Me.reslbl1.Text = "0 x 0"
        Me.reslbl1.ToolTipText = "Größe des Bildes"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(6, 23)
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 23)
        '
        'mauskoolbl
        '
        Me.mauskoolbl.AutoSize = False
        Me.mauskoolbl.BackColor = System.Drawing.SystemColors.Control
        Me.mauskoolbl.Name = "mauskoolbl"
        Me.mauskoolbl.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.mauskoolbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mauskoolbl.Size = New System.Drawing.Size(85, 18)
        Me.mauskoolbl.Text = "X: 0 | Y: 0"
        Me.mauskoolbl.ToolTipText = "Maus Koordinaten"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(6, 23)
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(6, 23)
        '
        'zoomoutbut
        '
        Me.zoomoutbut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.zoomoutbut.Enabled = False
        Me.zoomoutbut.Image = My.Resources.Resources.zoom_out
        Me.zoomoutbut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.zoomoutbut.Name = "zoomoutbut"
        Me.zoomoutbut.Size = New System.Drawing.Size(23, 21)
        Me.zoomoutbut.Text = "ToolStripButton1"
        '
        'zoomlbl1
        '
        Me.zoomlbl1.Margin = New System.Windows.Forms.Padding(0)
        Me.zoomlbl1.Name = "zoomlbl1"
        Me.zoomlbl1.Size = New System.Drawing.Size(25, 23)
        Me.zoomlbl1.Text = "100"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(18, 18)
        Me.ToolStripStatusLabel1.Text = "%"
        '
        'zoominbut
        '
        Me.zoominbut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.zoominbut.Enabled = False
        Me.zoominbut.Image = My.Resources.Resources.zoom_in
        Me.zoominbut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.zoominbut.Name = "zoominbut"
        Me.zoominbut.Size = New System.Drawing.Size(23, 21)
        Me.zoominbut.Text = "ToolStripButton1"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 23)
        '
        'pfadlbl
        '
        Me.pfadlbl.BackColor = System.Drawing.SystemColors.Control
        Me.pfadlbl.Name = "pfadlbl"
        Me.pfadlbl.Size = New System.Drawing.Size(11, 18)
        Me.pfadlbl.Text = "-"
        '
        'bildoeffnen1
        '
        Me.bildoeffnen1.Filter = resources.GetString("bildoeffnen1.Filter")
        '
        'bildinfobg1
        '
        Me.bildinfobg1.WorkerReportsProgress = True
        Me.bildinfobg1.WorkerSupportsCancellation = True
        '
        'bildspeichern1
        '
        Me.bildspeichern1.FileName = "Bild001"
        Me.bildspeichern1.Filter = "Bitmap (*.bmp)|*.bmp|JPG (*.jpg)|*.jpg|JPEG (*.jpeg)|*.jpeg|GIF (*.gif)|*.gif|PNG" & _
            " (*.png)|*.png|TIF (*.tif)|*.tif|TIFF (*.tiff)|*.tiff|EMF (*.emf)|*.emf|WMF (*.wm" & _
            "f)|*.wmf|EXIF (*.exif)|*.exif"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.bildanzeige)
        Me.Panel1.Location = New System.Drawing.Point(1, 26)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(820, 718)
        Me.Panel1.TabIndex = 5
        Me.Panel1.Visible = False
        '
        'bildanzeige
        '
        Me.bildanzeige.BackColor = System.Drawing.Color.White
        Me.bildanzeige.BackgroundImage = CType(resources.GetObject("bildanzeige.BackgroundImage"), System.Drawing.Image)
        Me.bildanzeige.ContextMenuStrip = Me.bildanzeigemenu1
        Me.bildanzeige.Location = New System.Drawing.Point(1, 1)
        Me.bildanzeige.Name = "bildanzeige"
        Me.bildanzeige.Size = New System.Drawing.Size(100, 50)
        Me.bildanzeige.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.bildanzeige.TabIndex = 2
        Me.bildanzeige.TabStop = False
        '
        'bildanzeigemenu1
        '
        Me.bildanzeigemenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FarbeVerwendenToolStripMenuItem, Me.ToolStripSeparator28, Me.WerkzeugToolStripMenuItem, Me.ToolStripSeparator30, Me.ZwischenablageToolStripMenuItem1})
        Me.bildanzeigemenu1.Name = "bildanzeigemenu1"
        Me.bildanzeigemenu1.Size = New System.Drawing.Size(134, 82)
        '
        'FarbeVerwendenToolStripMenuItem
        '
        Me.FarbeVerwendenToolStripMenuItem.Name = "FarbeVerwendenToolStripMenuItem"
        Me.FarbeVerwendenToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.FarbeVerwendenToolStripMenuItem.Text = "Add Color..."
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(130, 6)
        '
        'WerkzeugToolStripMenuItem
        '
        Me.WerkzeugToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MausToolStripMenuItem, Me.ToolStripSeparator29, Me.MarkierenToolStripMenuItem, Me.AusschneidenToolStripMenuItem, Me.ToolStripMenuItem3, Me.StiftToolStripMenuItem, Me.PinselToolStripMenuItem, Me.PipetteToolStripMenuItem, Me.FüllenToolStripMenuItem, Me.LinieToolStripMenuItem, Me.RechteckToolStripMenuItem, Me.RechteckMitVerlaufToolStripMenuItem, Me.KreisToolStripMenuItem, Me.KreisMitVerlaufToolStripMenuItem, Me.LupeToolStripMenuItem, Me.TextEinfügenToolStripMenuItem})
        Me.WerkzeugToolStripMenuItem.Name = "WerkzeugToolStripMenuItem"
        Me.WerkzeugToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.WerkzeugToolStripMenuItem.Text = "Tools"
        '
        'MausToolStripMenuItem
        '
        Me.MausToolStripMenuItem.Name = "MausToolStripMenuItem"
        Me.MausToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.MausToolStripMenuItem.Text = "Cursor"
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(163, 6)
        '
        'MarkierenToolStripMenuItem
        '
        Me.MarkierenToolStripMenuItem.Name = "MarkierenToolStripMenuItem"
        Me.MarkierenToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.MarkierenToolStripMenuItem.Text = "Mark"
        '
        'AusschneidenToolStripMenuItem
        '
        Me.AusschneidenToolStripMenuItem.Name = "AusschneidenToolStripMenuItem"
        Me.AusschneidenToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.AusschneidenToolStripMenuItem.Text = "Cut"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(166, 22)
        Me.ToolStripMenuItem3.Text = "Measuring Tool"
        '
        'StiftToolStripMenuItem
        '
        Me.StiftToolStripMenuItem.Name = "StiftToolStripMenuItem"
        Me.StiftToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.StiftToolStripMenuItem.Text = "Pen"
        '
        'PinselToolStripMenuItem
        '
        Me.PinselToolStripMenuItem.Name = "PinselToolStripMenuItem"
        Me.PinselToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.PinselToolStripMenuItem.Text = "Paintbrush"
        '
        'PipetteToolStripMenuItem
        '
        Me.PipetteToolStripMenuItem.Name = "PipetteToolStripMenuItem"
        Me.PipetteToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.PipetteToolStripMenuItem.Text = "Color Chooser"
        '
        'FüllenToolStripMenuItem
        '
        Me.FüllenToolStripMenuItem.Name = "FüllenToolStripMenuItem"
        Me.FüllenToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.FüllenToolStripMenuItem.Text = "Fill"
        '
        'LinieToolStripMenuItem
        '
        Me.LinieToolStripMenuItem.Name = "LinieToolStripMenuItem"
        Me.LinieToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.LinieToolStripMenuItem.Text = "Line"
        '
        'RechteckToolStripMenuItem
        '
        Me.RechteckToolStripMenuItem.Name = "RechteckToolStripMenuItem"
        Me.RechteckToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.RechteckToolStripMenuItem.Text = "Rectangle"
        '
        'RechteckMitVerlaufToolStripMenuItem
        '
        Me.RechteckMitVerlaufToolStripMenuItem.Name = "RechteckMitVerlaufToolStripMenuItem"
        Me.RechteckMitVerlaufToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.RechteckMitVerlaufToolStripMenuItem.Text = "Gradient Rectangle"
        '
        'KreisToolStripMenuItem
        '
        Me.KreisToolStripMenuItem.Name = "KreisToolStripMenuItem"
        Me.KreisToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.KreisToolStripMenuItem.Text = "Circle"
        '
        'KreisMitVerlaufToolStripMenuItem
        '
        Me.KreisMitVerlaufToolStripMenuItem.Name = "KreisMitVerlaufToolStripMenuItem"
        Me.KreisMitVerlaufToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.KreisMitVerlaufToolStripMenuItem.Text = "Gradient Circle"
        '
        'LupeToolStripMenuItem
        '
        Me.LupeToolStripMenuItem.Name = "LupeToolStripMenuItem"
        Me.LupeToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.LupeToolStripMenuItem.Text = "Zoom"
        '
        'TextEinfügenToolStripMenuItem
        '
        Me.TextEinfügenToolStripMenuItem.Name = "TextEinfügenToolStripMenuItem"
        Me.TextEinfügenToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.TextEinfügenToolStripMenuItem.Text = "Insert Text"
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.ToolStripSeparator30.Size = New System.Drawing.Size(130, 6)
        '
        'ZwischenablageToolStripMenuItem1
        '
        Me.ZwischenablageToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Slot1ToolStripMenuItem1, Me.Slot2ToolStripMenuItem1, Me.Slot3ToolStripMenuItem1, Me.Slot4ToolStripMenuItem1, Me.Slot5ToolStripMenuItem})
        Me.ZwischenablageToolStripMenuItem1.Name = "ZwischenablageToolStripMenuItem1"
        Me.ZwischenablageToolStripMenuItem1.Size = New System.Drawing.Size(133, 22)
        Me.ZwischenablageToolStripMenuItem1.Text = "Clipboard"
        '
        'Slot1ToolStripMenuItem1
        '
        Me.Slot1ToolStripMenuItem1.Name = "Slot1ToolStripMenuItem1"
        Me.Slot1ToolStripMenuItem1.Size = New System.Drawing.Size(101, 22)
        Me.Slot1ToolStripMenuItem1.Text = "Slot 1"
        '
        'Slot2ToolStripMenuItem1
        '
        Me.Slot2ToolStripMenuItem1.Name = "Slot2ToolStripMenuItem1"
        Me.Slot2ToolStripMenuItem1.Size = New System.Drawing.Size(101, 22)
        Me.Slot2ToolStripMenuItem1.Text = "Slot 2"
        '
        'Slot3ToolStripMenuItem1
        '
        Me.Slot3ToolStripMenuItem1.Name = "Slot3ToolStripMenuItem1"
        Me.Slot3ToolStripMenuItem1.Size = New System.Drawing.Size(101, 22)
        Me.Slot3ToolStripMenuItem1.Text = "Slot 3"
        '
        'Slot4ToolStripMenuItem1
        '
        Me.Slot4ToolStripMenuItem1.Name = "Slot4ToolStripMenuItem1"
        Me.Slot4ToolStripMenuItem1.Size = New System.Drawing.Size(101, 22)
        Me.Slot4ToolStripMenuItem1.Text = "Slot 4"
        '
        'Slot5ToolStripMenuItem
        '
        Me.Slot5ToolStripMenuItem.Name = "Slot5ToolStripMenuItem"
        Me.Slot5ToolStripMenuItem.Size = New System.Drawing.Size(101, 22)
        Me.Slot5ToolStripMenuItem.Text = "Slot 5"
        '
        'MenuLeiste1
        '
        Me.MenuLeiste1.BackgroundImage = My.Resources.Resources.dhobanner_blue
        Me.MenuLeiste1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MenuLeiste1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuLeiste1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DateiToolStripMenuItem, Me.BearbeitenToolStripMenuItem, Me.AnsichtToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.EffekteToolStripMenuItem, Me.BildToolStripMenuItem, Me.ExtrasToolStripMenuItem, Me.OptionenToolStripMenuItem, Me.HilfeToolStripMenuItem})
        Me.MenuLeiste1.Location = New System.Drawing.Point(0, 0)
        Me.MenuLeiste1.Name = "MenuLeiste1"
        Me.MenuLeiste1.Size = New System.Drawing.Size(1097, 24)
        Me.MenuLeiste1.TabIndex = 0
        Me.MenuLeiste1.Text = "Menü"
        '
        'DateiToolStripMenuItem
        '
        Me.DateiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NeuToolStripMenuItem, Me.ÖffnenToolStripMenuItem, Me.ErweitertesÖffnenToolStripMenuItem, Me.ZuletztGeöffnetToolStripMenuItem, Me.ImportierenToolStripMenuItem, Me.ExportierenToolStripMenuItem, Me.ToolStripSeparator1, Me.SpeichernToolStripMenuItem, Me.SpeichernAlsToolStripMenuItem, Me.ToolStripSeparator2, Me.DruckenToolStripMenuItem, Me.DruckvorschauToolStripMenuItem, Me.ToolStripSeparator7, Me.BildeigenschaftenToolStripMenuItem, Me.ToolStripSeparator3, Me.SchließenToolStripMenuItem, Me.ToolStripSeparator4, Me.BeendenToolStripMenuItem})
        Me.DateiToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateiToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.DateiToolStripMenuItem.Name = "DateiToolStripMenuItem"
        Me.DateiToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.DateiToolStripMenuItem.Text = "File"
        '
        'NeuToolStripMenuItem
        '
        Me.NeuToolStripMenuItem.BackColor = System.Drawing.SystemColors.Control
        Me.NeuToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BildToolStripMenuItem1, Me.GIFAnimationToolStripMenuItem})
        Me.NeuToolStripMenuItem.Image = CType(resources.GetObject("NeuToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NeuToolStripMenuItem.Name = "NeuToolStripMenuItem"
        Me.NeuToolStripMenuItem.ShowShortcutKeys = False
        Me.NeuToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.NeuToolStripMenuItem.Text = "New..."
        '
        'BildToolStripMenuItem1
        '
        Me.BildToolStripMenuItem1.Image = My.Resources.Resources.image
        Me.BildToolStripMenuItem1.Name = "BildToolStripMenuItem1"
        Me.BildToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.BildToolStripMenuItem1.Size = New System.Drawing.Size(146, 22)
        Me.BildToolStripMenuItem1.Text = "Image"
        '
        'GIFAnimationToolStripMenuItem
        '
        Me.GIFAnimationToolStripMenuItem.Image = My.Resources.Resources.images
        Me.GIFAnimationToolStripMenuItem.Name = "GIFAnimationToolStripMenuItem"
        Me.GIFAnimationToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.GIFAnimationToolStripMenuItem.Text = "GIF Animation"
        '
        'ÖffnenToolStripMenuItem
        '
        Me.ÖffnenToolStripMenuItem.Image = My.Resources.Resources.folder
        Me.ÖffnenToolStripMenuItem.Name = "ÖffnenToolStripMenuItem"
        Me.ÖffnenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.ÖffnenToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.ÖffnenToolStripMenuItem.Text = "Open"
        '
        'ErweitertesÖffnenToolStripMenuItem
        '
        Me.ErweitertesÖffnenToolStripMenuItem.Image = My.Resources.Resources.folder_image
        Me.ErweitertesÖffnenToolStripMenuItem.Name = "ErweitertesÖffnenToolStripMenuItem"
        Me.ErweitertesÖffnenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.ErweitertesÖffnenToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.ErweitertesÖffnenToolStripMenuItem.Text = "Advanced &Open"
        '
        'ZuletztGeöffnetToolStripMenuItem
        '
        Me.ZuletztGeöffnetToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.zpfadmenuitem})
        Me.ZuletztGeöffnetToolStripMenuItem.Image = My.Resources.Resources.book_go
        Me.ZuletztGeöffnetToolStripMenuItem.Name = "ZuletztGeöffnetToolStripMenuItem"
        Me.ZuletztGeöffnetToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.ZuletztGeöffnetToolStripMenuItem.Text = "Recently Opened Files"
        '
        'zpfadmenuitem
        '
        Me.zpfadmenuitem.Enabled = False
        Me.zpfadmenuitem.Name = "zpfadmenuitem"
        Me.zpfadmenuitem.Size = New System.Drawing.Size(106, 22)
        Me.zpfadmenuitem.Text = "(none)"
        '
        'ImportierenToolStripMenuItem
        '
        Me.ImportierenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AusWebsiteToolStripMenuItem})
        Me.ImportierenToolStripMenuItem.Image = My.Resources.Resources.import
        Me.ImportierenToolStripMenuItem.Name = "ImportierenToolStripMenuItem"
        Me.ImportierenToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.ImportierenToolStripMenuItem.Text = "Import"
        '
        'AusWebsiteToolStripMenuItem
        '
        Me.AusWebsiteToolStripMenuItem.Name = "AusWebsiteToolStripMenuItem"
        Me.AusWebsiteToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.AusWebsiteToolStripMenuItem.Text = "From Website..."
        '
        'ExportierenToolStripMenuItem
        '
        Me.ExportierenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ByteArrayToolStripMenuItem, Me.MobileGeräteToolStripMenuItem})
        Me.ExportierenToolStripMenuItem.Enabled = False
        Me.ExportierenToolStripMenuItem.Image = My.Resources.Resources.page_go
        Me.ExportierenToolStripMenuItem.Name = "ExportierenToolStripMenuItem"
        Me.ExportierenToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.ExportierenToolStripMenuItem.Text = "Export"
        '
        'ByteArrayToolStripMenuItem
        '
        Me.ByteArrayToolStripMenuItem.Name = "ByteArrayToolStripMenuItem"
        Me.ByteArrayToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.ByteArrayToolStripMenuItem.Text = "Byte-Array (*.xml)"
        '
        'MobileGeräteToolStripMenuItem
        '
        Me.MobileGeräteToolStripMenuItem.Name = "MobileGeräteToolStripMenuItem"
        Me.MobileGeräteToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.MobileGeräteToolStripMenuItem.Text = "Mobile Devices"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(191, 6)
        '
        'SpeichernToolStripMenuItem
        '
        Me.SpeichernToolStripMenuItem.Enabled = False
        Me.SpeichernToolStripMenuItem.Image = CType(resources.GetObject("SpeichernToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SpeichernToolStripMenuItem.Name = "SpeichernToolStripMenuItem"
        Me.SpeichernToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.SpeichernToolStripMenuItem.Text = "Save"
        '
        'SpeichernAlsToolStripMenuItem
        '
        Me.SpeichernAlsToolStripMenuItem.Enabled = False
        Me.SpeichernAlsToolStripMenuItem.Image = CType(resources.GetObject("SpeichernAlsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SpeichernAlsToolStripMenuItem.Name = "SpeichernAlsToolStripMenuItem"
        Me.SpeichernAlsToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.SpeichernAlsToolStripMenuItem.Text = "Save As..."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(191, 6)
        '
        'DruckenToolStripMenuItem
        '
        Me.DruckenToolStripMenuItem.Enabled = False
        Me.DruckenToolStripMenuItem.Image = CType(resources.GetObject("DruckenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DruckenToolStripMenuItem.Name = "DruckenToolStripMenuItem"
        Me.DruckenToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.DruckenToolStripMenuItem.Text = "Print"
        '
        'DruckvorschauToolStripMenuItem
        '
        Me.DruckvorschauToolStripMenuItem.Enabled = False
        Me.DruckvorschauToolStripMenuItem.Name = "DruckvorschauToolStripMenuItem"
        Me.DruckvorschauToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.DruckvorschauToolStripMenuItem.Text = "Print Preview"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(191, 6)
        '
        'BildeigenschaftenToolStripMenuItem
        '
        Me.BildeigenschaftenToolStripMenuItem.Enabled = False
        Me.BildeigenschaftenToolStripMenuItem.Name = "BildeigenschaftenToolStripMenuItem"
        Me.BildeigenschaftenToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.BildeigenschaftenToolStripMenuItem.Text = "Image Attributes"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(191, 6)
        '
        'SchließenToolStripMenuItem
        '
        Me.SchließenToolStripMenuItem.Enabled = False
        Me.SchließenToolStripMenuItem.Image = My.Resources.Resources.cross
        Me.SchließenToolStripMenuItem.Name = "SchließenToolStripMenuItem"
        Me.SchließenToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.SchließenToolStripMenuItem.Text = "Close"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(191, 6)
        '
        'BeendenToolStripMenuItem
        '
        Me.BeendenToolStripMenuItem.Name = "BeendenToolStripMenuItem"
        Me.BeendenToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.BeendenToolStripMenuItem.Text = "Exit"
        '
        'BearbeitenToolStripMenuItem
        '
        Me.BearbeitenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RefreshToolStripMenuItem, Me.ToolStripSeparator31, Me.RückgängigMachenToolStripMenuItem, Me.WiederherstellenToolStripMenuItem, Me.ToolStripSeparator11, Me.KopierenToolStripMenuItem, Me.EinfügenToolStripMenuItem, Me.ToolStripSeparator6, Me.OriginalWiederherstellenToolStripMenuItem})
        Me.BearbeitenToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BearbeitenToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.BearbeitenToolStripMenuItem.Name = "BearbeitenToolStripMenuItem"
        Me.BearbeitenToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.BearbeitenToolStripMenuItem.Text = "Edit"
        '
        'RefreshToolStripMenuItem
        '
        Me.RefreshToolStripMenuItem.Enabled = False
        Me.RefreshToolStripMenuItem.Name = "RefreshToolStripMenuItem"
        Me.RefreshToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.RefreshToolStripMenuItem.Text = "Refresh"
        '
        'ToolStripSeparator31
        '
        Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
        Me.ToolStripSeparator31.Size = New System.Drawing.Size(151, 6)
        '
        'RückgängigMachenToolStripMenuItem
        '
        Me.RückgängigMachenToolStripMenuItem.Enabled = False
        Me.RückgängigMachenToolStripMenuItem.Image = My.Resources.Resources.arrow_undo
        Me.RückgängigMachenToolStripMenuItem.Name = "RückgängigMachenToolStripMenuItem"
        Me.RückgängigMachenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.RückgängigMachenToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.RückgängigMachenToolStripMenuItem.Text = "Undo"
        '
        'WiederherstellenToolStripMenuItem
        '
        Me.WiederherstellenToolStripMenuItem.Enabled = False
        Me.WiederherstellenToolStripMenuItem.Image = My.Resources.Resources.arrow_redo
        Me.WiederherstellenToolStripMenuItem.Name = "WiederherstellenToolStripMenuItem"
        Me.WiederherstellenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Y), System.Windows.Forms.Keys)
        Me.WiederherstellenToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.WiederherstellenToolStripMenuItem.Text = "Redo"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(151, 6)
        '
        'KopierenToolStripMenuItem
        '
        Me.KopierenToolStripMenuItem.Enabled = False
        Me.KopierenToolStripMenuItem.Image = My.Resources.Resources.copy
        Me.KopierenToolStripMenuItem.Name = "KopierenToolStripMenuItem"
        Me.KopierenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.KopierenToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.KopierenToolStripMenuItem.Text = "Copy"
        '
        'EinfügenToolStripMenuItem
        '
        Me.EinfügenToolStripMenuItem.Enabled = False
        Me.EinfügenToolStripMenuItem.Image = My.Resources.Resources.paste
        Me.EinfügenToolStripMenuItem.Name = "EinfügenToolStripMenuItem"
        Me.EinfügenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.EinfügenToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.EinfügenToolStripMenuItem.Text = "Insert"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(151, 6)
        '
        'OriginalWiederherstellenToolStripMenuItem
        '
        Me.OriginalWiederherstellenToolStripMenuItem.Enabled = False
        Me.OriginalWiederherstellenToolStripMenuItem.Image = My.Resources.Resources.arrow_refresh
        Me.OriginalWiederherstellenToolStripMenuItem.Name = "OriginalWiederherstellenToolStripMenuItem"
        Me.OriginalWiederherstellenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.OriginalWiederherstellenToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.OriginalWiederherstellenToolStripMenuItem.Text = "Restore"
        '
        'AnsichtToolStripMenuItem
        '
        Me.AnsichtToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolbarToolStripMenuItem, Me.StatusleisteToolStripMenuItem, Me.SidebarToolStripMenuItem})
        Me.AnsichtToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnsichtToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.AnsichtToolStripMenuItem.Name = "AnsichtToolStripMenuItem"
        Me.AnsichtToolStripMenuItem.Size = New System.Drawing.Size(41, 20)
        Me.AnsichtToolStripMenuItem.Text = "View"
        '
        'ToolbarToolStripMenuItem
        '
        Me.ToolbarToolStripMenuItem.Checked = True
        Me.ToolbarToolStripMenuItem.CheckOnClick = True
        Me.ToolbarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolbarToolStripMenuItem.Name = "ToolbarToolStripMenuItem"
        Me.ToolbarToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.ToolbarToolStripMenuItem.Text = "Toolbar"
        '
        'StatusleisteToolStripMenuItem
        '
        Me.StatusleisteToolStripMenuItem.Checked = True
        Me.StatusleisteToolStripMenuItem.CheckOnClick = True
        Me.StatusleisteToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.StatusleisteToolStripMenuItem.Name = "StatusleisteToolStripMenuItem"
        Me.StatusleisteToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.StatusleisteToolStripMenuItem.Text = "Statusbar"
        '
        'SidebarToolStripMenuItem
        '
        Me.SidebarToolStripMenuItem.Checked = True
        Me.SidebarToolStripMenuItem.CheckOnClick = True
        Me.SidebarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SidebarToolStripMenuItem.Name = "SidebarToolStripMenuItem"
        Me.SidebarToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.SidebarToolStripMenuItem.Text = "Sidebar"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BildASCIIToolStripMenuItem, Me.BilderÜbertragenToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolsToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ToolsToolStripMenuItem.Text = "Tools"
        '
        'BildASCIIToolStripMenuItem
        '
        Me.BildASCIIToolStripMenuItem.Enabled = False
        Me.BildASCIIToolStripMenuItem.Name = "BildASCIIToolStripMenuItem"
        Me.BildASCIIToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.BildASCIIToolStripMenuItem.Text = "Image to ASCII"
        '
        'BilderÜbertragenToolStripMenuItem
        '
        Me.BilderÜbertragenToolStripMenuItem.Name = "BilderÜbertragenToolStripMenuItem"
        Me.BilderÜbertragenToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.BilderÜbertragenToolStripMenuItem.Text = "Transfer Images"
        '
        'EffekteToolStripMenuItem
        '
        Me.EffekteToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AutomOptimierenToolStripMenuItem, Me.ToolStripSeparator5, Me.FarbeToolStripMenuItem, Me.GammaToolStripMenuItem, Me.SchärfeToolStripMenuItem, Me.VerwischenToolStripMenuItem, Me.GrellesLichtToolStripMenuItem, Me.VerzerrenVerToolStripMenuItem, Me.SpezialToolStripMenuItem, Me.PrägenToolStripMenuItem, Me.EdgeDetectToolStripMenuItem, Me.ReflektionToolStripMenuItem, Me.ColorMatrixToolStripMenuItem, Me.ToolStripSeparator8, Me.ImportierenToolStripMenuItem1})
        Me.EffekteToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EffekteToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.EffekteToolStripMenuItem.Name = "EffekteToolStripMenuItem"
        Me.EffekteToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
        Me.EffekteToolStripMenuItem.Text = "Filters"
        '
        'AutomOptimierenToolStripMenuItem
        '
        Me.AutomOptimierenToolStripMenuItem.Enabled = False
        Me.AutomOptimierenToolStripMenuItem.Name = "AutomOptimierenToolStripMenuItem"
        Me.AutomOptimierenToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.AutomOptimierenToolStripMenuItem.Text = "Auto adjust colors"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(158, 6)
        '
        'FarbeToolStripMenuItem
        '
        Me.FarbeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FarbfilterToolStripMenuItem, Me.ToolStripSeparator19, Me.InvertierenToolStripMenuItem, Me.GraustufenToolStripMenuItem1, Me.SepiaToolStripMenuItem, Me.ToolStripSeparator14, Me.RotToolStripMenuItem, Me.GrünToolStripMenuItem, Me.BlauToolStripMenuItem, Me.ToolStripSeparator15, Me.FarbeTauschenToolStripMenuItem})
        Me.FarbeToolStripMenuItem.Enabled = False
        Me.FarbeToolStripMenuItem.Name = "FarbeToolStripMenuItem"
        Me.FarbeToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.FarbeToolStripMenuItem.Text = "Colors"
        '
        'FarbfilterToolStripMenuItem
        '
        Me.FarbfilterToolStripMenuItem.Name = "FarbfilterToolStripMenuItem"
        Me.FarbfilterToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.FarbfilterToolStripMenuItem.Text = "Color Filter"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(140, 6)
        '
        'InvertierenToolStripMenuItem
        '
        Me.InvertierenToolStripMenuItem.Name = "InvertierenToolStripMenuItem"
        Me.InvertierenToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.InvertierenToolStripMenuItem.Text = "Negative"
        '
        'GraustufenToolStripMenuItem1
        '
        Me.GraustufenToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Graustufe1ToolStripMenuItem1, Me.Graustufe2ToolStripMenuItem1})
        Me.GraustufenToolStripMenuItem1.Name = "GraustufenToolStripMenuItem1"
        Me.GraustufenToolStripMenuItem1.Size = New System.Drawing.Size(143, 22)
        Me.GraustufenToolStripMenuItem1.Text = "Grayscale"
        '
        'Graustufe1ToolStripMenuItem1
        '
        Me.Graustufe1ToolStripMenuItem1.Name = "Graustufe1ToolStripMenuItem1"
        Me.Graustufe1ToolStripMenuItem1.Size = New System.Drawing.Size(130, 22)
        Me.Graustufe1ToolStripMenuItem1.Text = "Grayscale 1"
        '
        'Graustufe2ToolStripMenuItem1
        '
        Me.Graustufe2ToolStripMenuItem1.Name = "Graustufe2ToolStripMenuItem1"
        Me.Graustufe2ToolStripMenuItem1.Size = New System.Drawing.Size(130, 22)
        Me.Graustufe2ToolStripMenuItem1.Text = "Grayscale 2"
        '
        'SepiaToolStripMenuItem
        '
        Me.SepiaToolStripMenuItem.Name = "SepiaToolStripMenuItem"
        Me.SepiaToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.SepiaToolStripMenuItem.Text = "Sepia"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(140, 6)
        '
        'RotToolStripMenuItem
        '
        Me.RotToolStripMenuItem.Name = "RotToolStripMenuItem"
        Me.RotToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.RotToolStripMenuItem.Text = "Red"
        '
        'GrünToolStripMenuItem
        '
        Me.GrünToolStripMenuItem.Name = "GrünToolStripMenuItem"
        Me.GrünToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.GrünToolStripMenuItem.Text = "Green"
        '
        'BlauToolStripMenuItem
        '
        Me.BlauToolStripMenuItem.Name = "BlauToolStripMenuItem"
        Me.BlauToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.BlauToolStripMenuItem.Text = "Blue"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(140, 6)
        '
        'FarbeTauschenToolStripMenuItem
        '
        Me.FarbeTauschenToolStripMenuItem.Name = "FarbeTauschenToolStripMenuItem"
        Me.FarbeTauschenToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.FarbeTauschenToolStripMenuItem.Text = "Excange Color"
        '
        'GammaToolStripMenuItem
        '
        Me.GammaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MehrToolStripMenuItem, Me.WenigerToolStripMenuItem, Me.ToolStripSeparator21, Me.BenutzerdefiniertToolStripMenuItem})
        Me.GammaToolStripMenuItem.Enabled = False
        Me.GammaToolStripMenuItem.Name = "GammaToolStripMenuItem"
        Me.GammaToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.GammaToolStripMenuItem.Text = "Gamma"
        '
        'MehrToolStripMenuItem
        '
        Me.MehrToolStripMenuItem.Name = "MehrToolStripMenuItem"
        Me.MehrToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.MehrToolStripMenuItem.Text = "More"
        '
        'WenigerToolStripMenuItem
        '
        Me.WenigerToolStripMenuItem.Name = "WenigerToolStripMenuItem"
        Me.WenigerToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.WenigerToolStripMenuItem.Text = "Less"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(107, 6)
        '
        'BenutzerdefiniertToolStripMenuItem
        '
        Me.BenutzerdefiniertToolStripMenuItem.Name = "BenutzerdefiniertToolStripMenuItem"
        Me.BenutzerdefiniertToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.BenutzerdefiniertToolStripMenuItem.Text = "Custom"
        '
        'SchärfeToolStripMenuItem
        '
        Me.SchärfeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SchärfeToolStripMenuItem1, Me.MehrSchärfeToolStripMenuItem})
        Me.SchärfeToolStripMenuItem.Enabled = False
        Me.SchärfeToolStripMenuItem.Name = "SchärfeToolStripMenuItem"
        Me.SchärfeToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.SchärfeToolStripMenuItem.Text = "Sharpen"
        '
        'SchärfeToolStripMenuItem1
        '
        Me.SchärfeToolStripMenuItem1.Name = "SchärfeToolStripMenuItem1"
        Me.SchärfeToolStripMenuItem1.Size = New System.Drawing.Size(141, 22)
        Me.SchärfeToolStripMenuItem1.Text = "Sharpen"
        '
        'MehrSchärfeToolStripMenuItem
        '
        Me.MehrSchärfeToolStripMenuItem.Name = "MehrSchärfeToolStripMenuItem"
        Me.MehrSchärfeToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.MehrSchärfeToolStripMenuItem.Text = "Sharpen More"
        '
        'VerwischenToolStripMenuItem
        '
        Me.VerwischenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UnschärfeToolStripMenuItem1, Me.MehrUnschärfeToolStripMenuItem, Me.ToolStripSeparator23, Me.GaussToolStripMenuItem})
        Me.VerwischenToolStripMenuItem.Enabled = False
        Me.VerwischenToolStripMenuItem.Name = "VerwischenToolStripMenuItem"
        Me.VerwischenToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.VerwischenToolStripMenuItem.Text = "Blur"
        Me.VerwischenToolStripMenuItem.ToolTipText = "Bild unscharf machen."
        '
        'UnschärfeToolStripMenuItem1
        '
        Me.UnschärfeToolStripMenuItem1.Name = "UnschärfeToolStripMenuItem1"
        Me.UnschärfeToolStripMenuItem1.Size = New System.Drawing.Size(125, 22)
        Me.UnschärfeToolStripMenuItem1.Text = "Blur"
        '
        'MehrUnschärfeToolStripMenuItem
        '
        Me.MehrUnschärfeToolStripMenuItem.Name = "MehrUnschärfeToolStripMenuItem"
        Me.MehrUnschärfeToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.MehrUnschärfeToolStripMenuItem.Text = "Blur More"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(122, 6)
        '
        'GaussToolStripMenuItem
        '
        Me.GaussToolStripMenuItem.Name = "GaussToolStripMenuItem"
        Me.GaussToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.GaussToolStripMenuItem.Text = "Gauss-Blur"
        '
        'GrellesLichtToolStripMenuItem
        '
        Me.GrellesLichtToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Blendeffekt1ToolStripMenuItem, Me.Blendeffekt2ToolStripMenuItem})
        Me.GrellesLichtToolStripMenuItem.Enabled = False
        Me.GrellesLichtToolStripMenuItem.Name = "GrellesLichtToolStripMenuItem"
        Me.GrellesLichtToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.GrellesLichtToolStripMenuItem.Text = "Dazzle"
        '
        'Blendeffekt1ToolStripMenuItem
        '
        Me.Blendeffekt1ToolStripMenuItem.Name = "Blendeffekt1ToolStripMenuItem"
        Me.Blendeffekt1ToolStripMenuItem.Size = New System.Drawing.Size(114, 22)
        Me.Blendeffekt1ToolStripMenuItem.Text = "Dazzle 1"
        '
        'Blendeffekt2ToolStripMenuItem
        '
        Me.Blendeffekt2ToolStripMenuItem.Name = "Blendeffekt2ToolStripMenuItem"
        Me.Blendeffekt2ToolStripMenuItem.Size = New System.Drawing.Size(114, 22)
        Me.Blendeffekt2ToolStripMenuItem.Text = "Dazzle 2"
        '
        'VerzerrenVerToolStripMenuItem
        '
        Me.VerzerrenVerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SwirlToolStripMenuItem, Me.MoireToolStripMenuItem, Me.SphereToolStripMenuItem, Me.ToolStripMenuItem2, Me.VerzerrenToolStripMenuItem, Me.VerpixelnToolStripMenuItem})
        Me.VerzerrenVerToolStripMenuItem.Enabled = False
        Me.VerzerrenVerToolStripMenuItem.Name = "VerzerrenVerToolStripMenuItem"
        Me.VerzerrenVerToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.VerzerrenVerToolStripMenuItem.Text = "Skew"
        '
        'SwirlToolStripMenuItem
        '
        Me.SwirlToolStripMenuItem.Name = "SwirlToolStripMenuItem"
        Me.SwirlToolStripMenuItem.Size = New System.Drawing.Size(108, 22)
        Me.SwirlToolStripMenuItem.Text = "Swirl"
        '
        'MoireToolStripMenuItem
        '
        Me.MoireToolStripMenuItem.Name = "MoireToolStripMenuItem"
        Me.MoireToolStripMenuItem.Size = New System.Drawing.Size(108, 22)
        Me.MoireToolStripMenuItem.Text = "Moire"
        '
        'SphereToolStripMenuItem
        '
        Me.SphereToolStripMenuItem.Name = "SphereToolStripMenuItem"
        Me.SphereToolStripMenuItem.Size = New System.Drawing.Size(108, 22)
        Me.SphereToolStripMenuItem.Text = "Sphere"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(108, 22)
        Me.ToolStripMenuItem2.Text = "Waves"
        '
        'VerzerrenToolStripMenuItem
        '
        Me.VerzerrenToolStripMenuItem.Name = "VerzerrenToolStripMenuItem"
        Me.VerzerrenToolStripMenuItem.Size = New System.Drawing.Size(108, 22)
        Me.VerzerrenToolStripMenuItem.Text = "Linear"
        '
        'VerpixelnToolStripMenuItem
        '
        Me.VerpixelnToolStripMenuItem.Name = "VerpixelnToolStripMenuItem"
        Me.VerpixelnToolStripMenuItem.Size = New System.Drawing.Size(108, 22)
        Me.VerpixelnToolStripMenuItem.Text = "Noise"
        '
        'SpezialToolStripMenuItem
        '
        Me.SpezialToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TimeMachineToolStripMenuItem, Me.PixelateToolStripMenuItem})
        Me.SpezialToolStripMenuItem.Enabled = False
        Me.SpezialToolStripMenuItem.Name = "SpezialToolStripMenuItem"
        Me.SpezialToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.SpezialToolStripMenuItem.Text = "Special"
        '
        'TimeMachineToolStripMenuItem
        '
        Me.TimeMachineToolStripMenuItem.Name = "TimeMachineToolStripMenuItem"
        Me.TimeMachineToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.TimeMachineToolStripMenuItem.Text = "Time Warp"
        '
        'PixelateToolStripMenuItem
        '
        Me.PixelateToolStripMenuItem.Name = "PixelateToolStripMenuItem"
        Me.PixelateToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.PixelateToolStripMenuItem.Text = "Pixelate"
        '
        'PrägenToolStripMenuItem
        '
        Me.PrägenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GrauToolStripMenuItem})
        Me.PrägenToolStripMenuItem.Enabled = False
        Me.PrägenToolStripMenuItem.Name = "PrägenToolStripMenuItem"
        Me.PrägenToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.PrägenToolStripMenuItem.Text = "Emboss"
        '
        'GrauToolStripMenuItem
        '
        Me.GrauToolStripMenuItem.Name = "GrauToolStripMenuItem"
        Me.GrauToolStripMenuItem.Size = New System.Drawing.Size(97, 22)
        Me.GrauToolStripMenuItem.Text = "Gray"
        '
        'EdgeDetectToolStripMenuItem
        '
        Me.EdgeDetectToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HorizontalToolStripMenuItem, Me.ToolStripSeparator32, Me.VerticalToolStripMenuItem})
        Me.EdgeDetectToolStripMenuItem.Enabled = False
        Me.EdgeDetectToolStripMenuItem.Name = "EdgeDetectToolStripMenuItem"
        Me.EdgeDetectToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.EdgeDetectToolStripMenuItem.Text = "Edge-Dectect"
        '
        'HorizontalToolStripMenuItem
        '
        Me.HorizontalToolStripMenuItem.Name = "HorizontalToolStripMenuItem"
        Me.HorizontalToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.HorizontalToolStripMenuItem.Text = "Quick"
        '
        'ToolStripSeparator32
        '
        Me.ToolStripSeparator32.Name = "ToolStripSeparator32"
        Me.ToolStripSeparator32.Size = New System.Drawing.Size(107, 6)
        '
        'VerticalToolStripMenuItem
        '
        Me.VerticalToolStripMenuItem.Name = "VerticalToolStripMenuItem"
        Me.VerticalToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.VerticalToolStripMenuItem.Text = "Custom"
        '
        'ReflektionToolStripMenuItem
        '
        Me.ReflektionToolStripMenuItem.Enabled = False
        Me.ReflektionToolStripMenuItem.Name = "ReflektionToolStripMenuItem"
        Me.ReflektionToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.ReflektionToolStripMenuItem.Text = "Reflection"
        '
        'ColorMatrixToolStripMenuItem
        '
        Me.ColorMatrixToolStripMenuItem.Enabled = False
        Me.ColorMatrixToolStripMenuItem.Name = "ColorMatrixToolStripMenuItem"
        Me.ColorMatrixToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.ColorMatrixToolStripMenuItem.Text = "Color-Matrix"
        Me.ColorMatrixToolStripMenuItem.ToolTipText = "Farbmatrix des Bildes ändern."
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(158, 6)
        '
        'ImportierenToolStripMenuItem1
        '
        Me.ImportierenToolStripMenuItem1.Enabled = False
        Me.ImportierenToolStripMenuItem1.Name = "ImportierenToolStripMenuItem1"
        Me.ImportierenToolStripMenuItem1.Size = New System.Drawing.Size(161, 22)
        Me.ImportierenToolStripMenuItem1.Text = "Import Effect..."
        '
        'BildToolStripMenuItem
        '
        Me.BildToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelligkeitToolStripMenuItem, Me.KontrastToolStripMenuItem1, Me.FarbtonToolStripMenuItem, Me.ToolStripSeparator20, Me.DrehenToolStripMenuItem1, Me.SpiegelnToolStripMenuItem1, Me.ToolStripSeparator22, Me.GrößeÄndernToolStripMenuItem})
        Me.BildToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BildToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.BildToolStripMenuItem.Name = "BildToolStripMenuItem"
        Me.BildToolStripMenuItem.Size = New System.Drawing.Size(49, 20)
        Me.BildToolStripMenuItem.Text = "Image"
        '
        'HelligkeitToolStripMenuItem
        '
        Me.HelligkeitToolStripMenuItem.Enabled = False
        Me.HelligkeitToolStripMenuItem.Image = My.Resources.Resources.helligkeit
        Me.HelligkeitToolStripMenuItem.Name = "HelligkeitToolStripMenuItem"
        Me.HelligkeitToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.HelligkeitToolStripMenuItem.Text = "Brightness"
        '
        'KontrastToolStripMenuItem1
        '
        Me.KontrastToolStripMenuItem1.Enabled = False
        Me.KontrastToolStripMenuItem1.Image = My.Resources.Resources.kontrast
        Me.KontrastToolStripMenuItem1.Name = "KontrastToolStripMenuItem1"
        Me.KontrastToolStripMenuItem1.Size = New System.Drawing.Size(139, 22)
        Me.KontrastToolStripMenuItem1.Text = "Contrast"
        '
        'FarbtonToolStripMenuItem
        '
        Me.FarbtonToolStripMenuItem.Enabled = False
        Me.FarbtonToolStripMenuItem.Image = My.Resources.Resources.chart_bar
        Me.FarbtonToolStripMenuItem.Name = "FarbtonToolStripMenuItem"
        Me.FarbtonToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.FarbtonToolStripMenuItem.Text = "Color Balance"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(136, 6)
        '
        'DrehenToolStripMenuItem1
        '
        Me.DrehenToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem8, Me.ToolStripMenuItem9, Me.ToolStripMenuItem10})
        Me.DrehenToolStripMenuItem1.Enabled = False
        Me.DrehenToolStripMenuItem1.Image = My.Resources.Resources.rotate
        Me.DrehenToolStripMenuItem1.Name = "DrehenToolStripMenuItem1"
        Me.DrehenToolStripMenuItem1.Size = New System.Drawing.Size(139, 22)
        Me.DrehenToolStripMenuItem1.Text = "Turn"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(97, 22)
        Me.ToolStripMenuItem8.Text = "90°"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(97, 22)
        Me.ToolStripMenuItem9.Text = "180°"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(97, 22)
        Me.ToolStripMenuItem10.Text = "270°"
        '
        'SpiegelnToolStripMenuItem1
        '
        Me.SpiegelnToolStripMenuItem1.Enabled = False
        Me.SpiegelnToolStripMenuItem1.Name = "SpiegelnToolStripMenuItem1"
        Me.SpiegelnToolStripMenuItem1.Size = New System.Drawing.Size(139, 22)
        Me.SpiegelnToolStripMenuItem1.Text = "Flip"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(136, 6)
        '
        'GrößeÄndernToolStripMenuItem
        '
        Me.GrößeÄndernToolStripMenuItem.Enabled = False
        Me.GrößeÄndernToolStripMenuItem.Name = "GrößeÄndernToolStripMenuItem"
        Me.GrößeÄndernToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.GrößeÄndernToolStripMenuItem.Text = "Resize"
        '
        'ExtrasToolStripMenuItem
        '
        Me.ExtrasToolStripMenuItem.BackColor = System.Drawing.Color.Transparent
        Me.ExtrasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConsoleToolStripMenuItem, Me.LogToolStripMenuItem})
        Me.ExtrasToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExtrasToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.ExtrasToolStripMenuItem.Name = "ExtrasToolStripMenuItem"
        Me.ExtrasToolStripMenuItem.Size = New System.Drawing.Size(45, 20)
        Me.ExtrasToolStripMenuItem.Text = "Extra"
        '
        'ConsoleToolStripMenuItem
        '
        Me.ConsoleToolStripMenuItem.Name = "ConsoleToolStripMenuItem"
        Me.ConsoleToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.ConsoleToolStripMenuItem.Text = "Console"
        '
        'LogToolStripMenuItem
        '
        Me.LogToolStripMenuItem.Name = "LogToolStripMenuItem"
        Me.LogToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.LogToolStripMenuItem.Text = "Log"
        '
        'OptionenToolStripMenuItem
        '
        Me.OptionenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ZeicheneinstellungenToolStripMenuItem, Me.ToolStripSeparator12, Me.SprachenToolStripMenuItem})
        Me.OptionenToolStripMenuItem.Name = "OptionenToolStripMenuItem"
        Me.OptionenToolStripMenuItem.Size = New System.Drawing.Size(56, 20)
        Me.OptionenToolStripMenuItem.Text = "Options"
        '
        'ZeicheneinstellungenToolStripMenuItem
        '
        Me.ZeicheneinstellungenToolStripMenuItem.Name = "ZeicheneinstellungenToolStripMenuItem"
        Me.ZeicheneinstellungenToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.ZeicheneinstellungenToolStripMenuItem.Text = "Settings"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(123, 6)
        '
        'SprachenToolStripMenuItem
        '
        Me.SprachenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeutschToolStripMenuItem, Me.EnglishToolStripMenuItem})
        Me.SprachenToolStripMenuItem.Name = "SprachenToolStripMenuItem"
        Me.SprachenToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.SprachenToolStripMenuItem.Text = "Languages"
        '
        'DeutschToolStripMenuItem
        '
        Me.DeutschToolStripMenuItem.Name = "DeutschToolStripMenuItem"
        Me.DeutschToolStripMenuItem.Size = New System.Drawing.Size(113, 22)
        Me.DeutschToolStripMenuItem.Text = "Deutsch"
        '
        'EnglishToolStripMenuItem
        '
        Me.EnglishToolStripMenuItem.Name = "EnglishToolStripMenuItem"
        Me.EnglishToolStripMenuItem.Size = New System.Drawing.Size(113, 22)
        Me.EnglishToolStripMenuItem.Text = "English"
        '
        'HilfeToolStripMenuItem
        '
        Me.HilfeToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.HilfeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HilfeToolStripMenuItem1, Me.ToolStripSeparator26, Me.SpendenToolStripMenuItem, Me.ToolStripSeparator16, Me.HomepageToolStripMenuItem, Me.ÜberToolStripMenuItem})
        Me.HilfeToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HilfeToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.HilfeToolStripMenuItem.Name = "HilfeToolStripMenuItem"
        Me.HilfeToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HilfeToolStripMenuItem.Text = "Help"
        '
        'HilfeToolStripMenuItem1
        '
        Me.HilfeToolStripMenuItem1.Image = CType(resources.GetObject("HilfeToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.HilfeToolStripMenuItem1.Name = "HilfeToolStripMenuItem1"
        Me.HilfeToolStripMenuItem1.Size = New System.Drawing.Size(149, 22)
        Me.HilfeToolStripMenuItem1.Text = "Help"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(146, 6)
        '
        'SpendenToolStripMenuItem
        '
        Me.SpendenToolStripMenuItem.Name = "SpendenToolStripMenuItem"
        Me.SpendenToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.SpendenToolStripMenuItem.Text = "Support Project"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(146, 6)
        '
        'HomepageToolStripMenuItem
        '
        Me.HomepageToolStripMenuItem.Name = "HomepageToolStripMenuItem"
        Me.HomepageToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.HomepageToolStripMenuItem.Text = "Homepage"
        '
        'ÜberToolStripMenuItem
        '
        Me.ÜberToolStripMenuItem.Name = "ÜberToolStripMenuItem"
        Me.ÜberToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.ÜberToolStripMenuItem.Text = "About"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.ShowIcon = False
        Me.PrintPreviewDialog1.UseAntiAlias = True
        Me.PrintPreviewDialog1.Visible = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(1030, 5)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(55, 13)
        Me.LinkLabel1.TabIndex = 16
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Feedback"
        '
        'Usc_sidebar1
        '
        Me.Usc_sidebar1.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Usc_sidebar1.BackgroundImage = CType(resources.GetObject("Usc_sidebar1.BackgroundImage"), System.Drawing.Image)
        Me.Usc_sidebar1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Usc_sidebar1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Usc_sidebar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Usc_sidebar1.Location = New System.Drawing.Point(824, 24)
        Me.Usc_sidebar1.Name = "Usc_sidebar1"
        Me.Usc_sidebar1.Size = New System.Drawing.Size(273, 725)
        Me.Usc_sidebar1.TabIndex = 17
        '
        'Usc_lupe1
        '
        Me.Usc_lupe1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Usc_lupe1.BackgroundImage = CType(resources.GetObject("Usc_lupe1.BackgroundImage"), System.Drawing.Image)
        Me.Usc_lupe1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Usc_lupe1.Location = New System.Drawing.Point(687, 33)
        Me.Usc_lupe1.Name = "Usc_lupe1"
        Me.Usc_lupe1.Size = New System.Drawing.Size(130, 107)
        Me.Usc_lupe1.TabIndex = 15
        Me.Usc_lupe1.Visible = False
        '
        'Usc_toolbox1
        '
        Me.Usc_toolbox1.BackColor = System.Drawing.Color.Transparent
        Me.Usc_toolbox1.BackgroundImage = CType(resources.GetObject("Usc_toolbox1.BackgroundImage"), System.Drawing.Image)
        Me.Usc_toolbox1.Location = New System.Drawing.Point(12, 33)
        Me.Usc_toolbox1.Name = "Usc_toolbox1"
        Me.Usc_toolbox1.Size = New System.Drawing.Size(53, 431)
        Me.Usc_toolbox1.TabIndex = 3
        '
        'Usc_pinselauswahl1
        '
        Me.Usc_pinselauswahl1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Usc_pinselauswahl1.BackgroundImage = CType(resources.GetObject("Usc_pinselauswahl1.BackgroundImage"), System.Drawing.Image)
        Me.Usc_pinselauswahl1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Usc_pinselauswahl1.Location = New System.Drawing.Point(632, 146)
        Me.Usc_pinselauswahl1.Name = "Usc_pinselauswahl1"
        Me.Usc_pinselauswahl1.Size = New System.Drawing.Size(185, 226)
        Me.Usc_pinselauswahl1.TabIndex = 12
        Me.Usc_pinselauswahl1.Visible = False
        '
        'form_mainform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1097, 772)
        Me.Controls.Add(Me.Usc_pinselauswahl1)
        Me.Controls.Add(Me.Usc_sidebar1)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Usc_lupe1)
        Me.Controls.Add(Me.Usc_toolbox1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuLeiste1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuLeiste1
        Me.MinimumSize = New System.Drawing.Size(576, 421)
        Me.Name = "form_mainform"
        Me.Text = "ZENDETRA Photo-Workshop v1.5 Beta"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.bildanzeige, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bildanzeigemenu1.ResumeLayout(False)
        Me.MenuLeiste1.ResumeLayout(False)
        Me.MenuLeiste1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
