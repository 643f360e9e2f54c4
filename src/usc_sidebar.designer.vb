<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class usc_sidebar
    Inherits System.Windows.Forms.UserControl

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(usc_sidebar))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.histopanel1 = New System.Windows.Forms.Panel()
        Me.setbut1 = New System.Windows.Forms.Button()
        Me.aktbut1 = New System.Windows.Forms.Button()
        Me.loadpicbox1 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.histopic1 = New System.Windows.Forms.PictureBox()
        Me.histobut1 = New System.Windows.Forms.Button()
        Me.previewbut1 = New System.Windows.Forms.Button()
        Me.infobut1 = New System.Windows.Forms.Button()
        Me.previewpanel = New System.Windows.Forms.Panel()
        Me.vorschaupic = New System.Windows.Forms.PictureBox()
        Me.vorschaumenu1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.vorschaubildbearbeiten = New System.Windows.Forms.ToolStripMenuItem()
        Me.vorschaubildspeichern = New System.Windows.Forms.ToolStripMenuItem()
        Me.vorschaubildzwischenablage = New System.Windows.Forms.ToolStripMenuItem()
        Me.Slot1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Slot2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Slot3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Slot4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Slot5ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.HintergrundToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TransparentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator33 = New System.Windows.Forms.ToolStripSeparator()
        Me.BenutzerdefFarbeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.colorpic1 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.rgblbl1 = New System.Windows.Forms.Label()
        Me.farbepic1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.ColorPalette1 = New Global.Foto_Editor.usc_ColorPalette()
        Me.we_gr1 = New System.Windows.Forms.NumericUpDown()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.pic5 = New System.Windows.Forms.PictureBox()
        Me.ContextMenuStrip8 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.pic4 = New System.Windows.Forms.PictureBox()
        Me.ContextMenuStrip5 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.pic3 = New System.Windows.Forms.PictureBox()
        Me.ContextMenuStrip4 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.BearbeitenToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.pic2 = New System.Windows.Forms.PictureBox()
        Me.ContextMenuStrip3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.BearbeitenToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.pic1 = New System.Windows.Forms.PictureBox()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.BearbeitenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.BearbeitenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip6 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip7 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.ebenenpanel1 = New System.Windows.Forms.Panel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.neueebenebut = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.levelbut1 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.setmenu1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.QualityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.HighToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MiddleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.histopanel1.SuspendLayout()
        CType(Me.loadpicbox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.histopic1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.previewpanel.SuspendLayout()
        CType(Me.vorschaupic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.vorschaumenu1.SuspendLayout()
        CType(Me.colorpic1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.farbepic1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.we_gr1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.pic5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip8.SuspendLayout()
        CType(Me.pic4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip5.SuspendLayout()
        CType(Me.pic3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip4.SuspendLayout()
        CType(Me.pic2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip3.SuspendLayout()
        CType(Me.pic1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ContextMenuStrip6.SuspendLayout()
        Me.ContextMenuStrip7.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.setmenu1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(2, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 13)
        Me.Label1.TabIndex = 59
        Me.Label1.Text = "Sidebar"
        '
        'histopanel1
        '
        Me.histopanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.histopanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.histopanel1.Controls.Add(Me.setbut1)
        Me.histopanel1.Controls.Add(Me.aktbut1)
        Me.histopanel1.Controls.Add(Me.loadpicbox1)
        Me.histopanel1.Controls.Add(Me.Label2)
        Me.histopanel1.Controls.Add(Me.ComboBox2)
        Me.histopanel1.Controls.Add(Me.histopic1)
        Me.histopanel1.Location = New System.Drawing.Point(4, 46)
        Me.histopanel1.Name = "histopanel1"
        Me.histopanel1.Size = New System.Drawing.Size(263, 167)
        Me.histopanel1.TabIndex = 60
        '
        'setbut1
        '
        Me.setbut1.BackgroundImage = Global.Foto_Editor.My.Resources.Resources.settings
        Me.setbut1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.setbut1.FlatAppearance.BorderSize = 0
        Me.setbut1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.setbut1.Location = New System.Drawing.Point(215, 143)
        Me.setbut1.Name = "setbut1"
        Me.setbut1.Size = New System.Drawing.Size(16, 16)
        Me.setbut1.TabIndex = 20
        Me.setbut1.UseVisualStyleBackColor = True
        '
        'aktbut1
        '
        Me.aktbut1.BackgroundImage = Global.Foto_Editor.My.Resources.Resources.aktualisieren
        Me.aktbut1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.aktbut1.FlatAppearance.BorderSize = 0
        Me.aktbut1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.aktbut1.Location = New System.Drawing.Point(237, 143)
        Me.aktbut1.Name = "aktbut1"
        Me.aktbut1.Size = New System.Drawing.Size(16, 16)
        Me.aktbut1.TabIndex = 19
        Me.aktbut1.UseVisualStyleBackColor = True
        '
        'loadpicbox1
        '
        Me.loadpicbox1.Image = Global.Foto_Editor.My.Resources.Resources.loading
        Me.loadpicbox1.Location = New System.Drawing.Point(122, 62)
        Me.loadpicbox1.Name = "loadpicbox1"
        Me.loadpicbox1.Size = New System.Drawing.Size(16, 16)
        Me.loadpicbox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.loadpicbox1.TabIndex = 18
        Me.loadpicbox1.TabStop = False
        Me.loadpicbox1.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(5, 143)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 13)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Channel:"
        '
        'ComboBox2
        '
        Me.ComboBox2.Enabled = False
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"RGB"})
        Me.ComboBox2.Location = New System.Drawing.Point(56, 140)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox2.TabIndex = 16
        Me.ComboBox2.Text = "RGB"
        '
        'histopic1
        '
        Me.histopic1.BackColor = System.Drawing.Color.Transparent
        Me.histopic1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.histopic1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.histopic1.Location = New System.Drawing.Point(6, 5)
        Me.histopic1.Name = "histopic1"
        Me.histopic1.Size = New System.Drawing.Size(249, 130)
        Me.histopic1.TabIndex = 11
        Me.histopic1.TabStop = False
        '
        'histobut1
        '
        Me.histobut1.FlatAppearance.BorderSize = 0
        Me.histobut1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.histobut1.Image = Global.Foto_Editor.My.Resources.Resources.but_sidebar
        Me.histobut1.Location = New System.Drawing.Point(2, 24)
        Me.histobut1.Name = "histobut1"
        Me.histobut1.Size = New System.Drawing.Size(77, 23)
        Me.histobut1.TabIndex = 61
        Me.histobut1.Text = "Histogram"
        Me.histobut1.UseVisualStyleBackColor = True
        '
        'previewbut1
        '
        Me.previewbut1.FlatAppearance.BorderSize = 0
        Me.previewbut1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.previewbut1.Image = Global.Foto_Editor.My.Resources.Resources.but_sidebar1
        Me.previewbut1.Location = New System.Drawing.Point(76, 24)
        Me.previewbut1.Name = "previewbut1"
        Me.previewbut1.Size = New System.Drawing.Size(77, 23)
        Me.previewbut1.TabIndex = 62
        Me.previewbut1.Text = "Preview"
        Me.previewbut1.UseVisualStyleBackColor = True
        '
        'infobut1
        '
        Me.infobut1.FlatAppearance.BorderSize = 0
        Me.infobut1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.infobut1.Image = Global.Foto_Editor.My.Resources.Resources.but_sidebar1
        Me.infobut1.Location = New System.Drawing.Point(150, 24)
        Me.infobut1.Name = "infobut1"
        Me.infobut1.Size = New System.Drawing.Size(77, 23)
        Me.infobut1.TabIndex = 63
        Me.infobut1.Text = "Info"
        Me.infobut1.UseVisualStyleBackColor = True
        '
        'previewpanel
        '
        Me.previewpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.previewpanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.previewpanel.Controls.Add(Me.vorschaupic)
        Me.previewpanel.Location = New System.Drawing.Point(4, 46)
        Me.previewpanel.Name = "previewpanel"
        Me.previewpanel.Size = New System.Drawing.Size(263, 167)
        Me.previewpanel.TabIndex = 61
        Me.previewpanel.Visible = False
        '
        'vorschaupic
        '
        Me.vorschaupic.BackColor = System.Drawing.Color.White
        Me.vorschaupic.BackgroundImage = CType(resources.GetObject("vorschaupic.BackgroundImage"), System.Drawing.Image)
        Me.vorschaupic.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.vorschaupic.ContextMenuStrip = Me.vorschaumenu1
        Me.vorschaupic.Location = New System.Drawing.Point(6, 7)
        Me.vorschaupic.Name = "vorschaupic"
        Me.vorschaupic.Size = New System.Drawing.Size(248, 151)
        Me.vorschaupic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.vorschaupic.TabIndex = 43
        Me.vorschaupic.TabStop = False
        '
        'vorschaumenu1
        '
        Me.vorschaumenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.vorschaubildbearbeiten, Me.vorschaubildspeichern, Me.vorschaubildzwischenablage, Me.ToolStripSeparator17, Me.HintergrundToolStripMenuItem})
        Me.vorschaumenu1.Name = "vorschaumenu1"
        Me.vorschaumenu1.Size = New System.Drawing.Size(131, 98)
        '
        'vorschaubildbearbeiten
        '
        Me.vorschaubildbearbeiten.Enabled = False
        Me.vorschaubildbearbeiten.Name = "vorschaubildbearbeiten"
        Me.vorschaubildbearbeiten.Size = New System.Drawing.Size(130, 22)
        Me.vorschaubildbearbeiten.Text = "Edit"
        '
        'vorschaubildspeichern
        '
        Me.vorschaubildspeichern.Enabled = False
        Me.vorschaubildspeichern.Name = "vorschaubildspeichern"
        Me.vorschaubildspeichern.Size = New System.Drawing.Size(130, 22)
        Me.vorschaubildspeichern.Text = "Save As..."
        '
        'vorschaubildzwischenablage
        '
        Me.vorschaubildzwischenablage.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Slot1ToolStripMenuItem, Me.Slot2ToolStripMenuItem, Me.Slot3ToolStripMenuItem, Me.Slot4ToolStripMenuItem, Me.Slot5ToolStripMenuItem})
        Me.vorschaubildzwischenablage.Enabled = False
        Me.vorschaubildzwischenablage.Name = "vorschaubildzwischenablage"
        Me.vorschaubildzwischenablage.Size = New System.Drawing.Size(130, 22)
        Me.vorschaubildzwischenablage.Text = "Clipboard"
        '
        'Slot1ToolStripMenuItem
        '
        Me.Slot1ToolStripMenuItem.Name = "Slot1ToolStripMenuItem"
        Me.Slot1ToolStripMenuItem.Size = New System.Drawing.Size(101, 22)
        Me.Slot1ToolStripMenuItem.Text = "Slot 1"
        '
        'Slot2ToolStripMenuItem
        '
        Me.Slot2ToolStripMenuItem.Name = "Slot2ToolStripMenuItem"
        Me.Slot2ToolStripMenuItem.Size = New System.Drawing.Size(101, 22)
        Me.Slot2ToolStripMenuItem.Text = "Slot 2"
        '
        'Slot3ToolStripMenuItem
        '
        Me.Slot3ToolStripMenuItem.Name = "Slot3ToolStripMenuItem"
        Me.Slot3ToolStripMenuItem.Size = New System.Drawing.Size(101, 22)
        Me.Slot3ToolStripMenuItem.Text = "Slot 3"
        '
        'Slot4ToolStripMenuItem
        '
        Me.Slot4ToolStripMenuItem.Name = "Slot4ToolStripMenuItem"
        Me.Slot4ToolStripMenuItem.Size = New System.Drawing.Size(101, 22)
        Me.Slot4ToolStripMenuItem.Text = "Slot 4"
        '
        'Slot5ToolStripMenuItem
        '
        Me.Slot5ToolStripMenuItem.Name = "Slot5ToolStripMenuItem"
        Me.Slot5ToolStripMenuItem.Size = New System.Drawing.Size(101, 22)
        Me.Slot5ToolStripMenuItem.Text = "Slot 5"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(127, 6)
        '
        'HintergrundToolStripMenuItem
        '
        Me.HintergrundToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TransparentToolStripMenuItem, Me.ToolStripSeparator33, Me.BenutzerdefFarbeToolStripMenuItem})
        Me.HintergrundToolStripMenuItem.Name = "HintergrundToolStripMenuItem"
        Me.HintergrundToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.HintergrundToolStripMenuItem.Text = "Background"
        '
        'TransparentToolStripMenuItem
        '
        Me.TransparentToolStripMenuItem.Checked = True
        Me.TransparentToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TransparentToolStripMenuItem.Name = "TransparentToolStripMenuItem"
        Me.TransparentToolStripMenuItem.Size = New System.Drawing.Size(101, 22)
        Me.TransparentToolStripMenuItem.Text = "Alpha"
        '
        'ToolStripSeparator33
        '
        Me.ToolStripSeparator33.Name = "ToolStripSeparator33"
        Me.ToolStripSeparator33.Size = New System.Drawing.Size(98, 6)
        '
        'BenutzerdefFarbeToolStripMenuItem
        '
        Me.BenutzerdefFarbeToolStripMenuItem.Name = "BenutzerdefFarbeToolStripMenuItem"
        Me.BenutzerdefFarbeToolStripMenuItem.Size = New System.Drawing.Size(101, 22)
        Me.BenutzerdefFarbeToolStripMenuItem.Text = "Color"
        '
        'colorpic1
        '
        Me.colorpic1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.colorpic1.Image = Global.Foto_Editor.My.Resources.Resources.farbpalette
        Me.colorpic1.Location = New System.Drawing.Point(8, 47)
        Me.colorpic1.Name = "colorpic1"
        Me.colorpic1.Size = New System.Drawing.Size(191, 15)
        Me.colorpic1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.colorpic1.TabIndex = 64
        Me.colorpic1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.rgblbl1)
        Me.Panel1.Controls.Add(Me.farbepic1)
        Me.Panel1.Controls.Add(Me.PictureBox10)
        Me.Panel1.Controls.Add(Me.ColorPalette1)
        Me.Panel1.Controls.Add(Me.colorpic1)
        Me.Panel1.Controls.Add(Me.we_gr1)
        Me.Panel1.Controls.Add(Me.ComboBox1)
        Me.Panel1.Location = New System.Drawing.Point(4, 441)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(263, 146)
        Me.Panel1.TabIndex = 62
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Silver
        Me.PictureBox1.Location = New System.Drawing.Point(7, 102)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(246, 1)
        Me.PictureBox1.TabIndex = 69
        Me.PictureBox1.TabStop = False
        '
        'rgblbl1
        '
        Me.rgblbl1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rgblbl1.AutoSize = True
        Me.rgblbl1.Location = New System.Drawing.Point(10, 79)
        Me.rgblbl1.Name = "rgblbl1"
        Me.rgblbl1.Size = New System.Drawing.Size(102, 13)
        Me.rgblbl1.TabIndex = 68
        Me.rgblbl1.Text = "RGB: 255, 255, 255"
        '
        'farbepic1
        '
        Me.farbepic1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.farbepic1.BackColor = System.Drawing.Color.White
        Me.farbepic1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.farbepic1.Location = New System.Drawing.Point(125, 76)
        Me.farbepic1.Name = "farbepic1"
        Me.farbepic1.Size = New System.Drawing.Size(16, 16)
        Me.farbepic1.TabIndex = 67
        Me.farbepic1.TabStop = False
        '
        'PictureBox10
        '
        Me.PictureBox10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox10.BackgroundImage = CType(resources.GetObject("PictureBox10.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox10.Location = New System.Drawing.Point(227, 46)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox10.TabIndex = 66
        Me.PictureBox10.TabStop = False
        '
        'ColorPalette1
        '
        Me.ColorPalette1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ColorPalette1.BackColor = System.Drawing.Color.Transparent
        Me.ColorPalette1.Location = New System.Drawing.Point(8, 13)
        Me.ColorPalette1.Name = "ColorPalette1"
        Me.ColorPalette1.Size = New System.Drawing.Size(246, 28)
        Me.ColorPalette1.TabIndex = 65
        '
        'we_gr1
        '
        Me.we_gr1.Location = New System.Drawing.Point(70, 113)
        Me.we_gr1.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.we_gr1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.we_gr1.Name = "we_gr1"
        Me.we_gr1.Size = New System.Drawing.Size(71, 20)
        Me.we_gr1.TabIndex = 64
        Me.we_gr1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.we_gr1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ComboBox1
        '
        Me.ComboBox1.Enabled = False
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"px", "cm", "pt"})
        Me.ComboBox1.Location = New System.Drawing.Point(146, 112)
        Me.ComboBox1.MaxDropDownItems = 5
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(45, 21)
        Me.ComboBox1.TabIndex = 65
        Me.ComboBox1.Text = "px"
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.pic5)
        Me.Panel2.Controls.Add(Me.pic4)
        Me.Panel2.Controls.Add(Me.pic3)
        Me.Panel2.Controls.Add(Me.pic2)
        Me.Panel2.Controls.Add(Me.pic1)
        Me.Panel2.Location = New System.Drawing.Point(5, 638)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(263, 50)
        Me.Panel2.TabIndex = 69
        '
        'pic5
        '
        Me.pic5.BackColor = System.Drawing.Color.White
        Me.pic5.BackgroundImage = CType(resources.GetObject("pic5.BackgroundImage"), System.Drawing.Image)
        Me.pic5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pic5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic5.ContextMenuStrip = Me.ContextMenuStrip8
        Me.pic5.Location = New System.Drawing.Point(202, 4)
        Me.pic5.Name = "pic5"
        Me.pic5.Size = New System.Drawing.Size(40, 40)
        Me.pic5.TabIndex = 12
        Me.pic5.TabStop = False
        '
        'ContextMenuStrip8
        '
        Me.ContextMenuStrip8.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem4})
        Me.ContextMenuStrip8.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip8.Size = New System.Drawing.Size(127, 26)
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(126, 22)
        Me.ToolStripMenuItem4.Text = "Bearbeiten"
        '
        'pic4
        '
        Me.pic4.BackColor = System.Drawing.Color.White
        Me.pic4.BackgroundImage = CType(resources.GetObject("pic4.BackgroundImage"), System.Drawing.Image)
        Me.pic4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pic4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic4.ContextMenuStrip = Me.ContextMenuStrip5
        Me.pic4.Location = New System.Drawing.Point(156, 4)
        Me.pic4.Name = "pic4"
        Me.pic4.Size = New System.Drawing.Size(40, 40)
        Me.pic4.TabIndex = 11
        Me.pic4.TabStop = False
        '
        'ContextMenuStrip5
        '
        Me.ContextMenuStrip5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1})
        Me.ContextMenuStrip5.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip5.Size = New System.Drawing.Size(127, 26)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(126, 22)
        Me.ToolStripMenuItem1.Text = "Bearbeiten"
        '
        'pic3
        '
        Me.pic3.BackColor = System.Drawing.Color.White
        Me.pic3.BackgroundImage = CType(resources.GetObject("pic3.BackgroundImage"), System.Drawing.Image)
        Me.pic3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pic3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic3.ContextMenuStrip = Me.ContextMenuStrip4
        Me.pic3.Location = New System.Drawing.Point(110, 4)
        Me.pic3.Name = "pic3"
        Me.pic3.Size = New System.Drawing.Size(40, 40)
        Me.pic3.TabIndex = 10
        Me.pic3.TabStop = False
        '
        'ContextMenuStrip4
        '
        Me.ContextMenuStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BearbeitenToolStripMenuItem3})
        Me.ContextMenuStrip4.Name = "ContextMenuStrip4"
        Me.ContextMenuStrip4.Size = New System.Drawing.Size(127, 26)
        '
        'BearbeitenToolStripMenuItem3
        '
        Me.BearbeitenToolStripMenuItem3.Name = "BearbeitenToolStripMenuItem3"
        Me.BearbeitenToolStripMenuItem3.Size = New System.Drawing.Size(126, 22)
        Me.BearbeitenToolStripMenuItem3.Text = "Bearbeiten"
        '
        'pic2
        '
        Me.pic2.BackColor = System.Drawing.Color.White
        Me.pic2.BackgroundImage = CType(resources.GetObject("pic2.BackgroundImage"), System.Drawing.Image)
        Me.pic2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pic2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic2.ContextMenuStrip = Me.ContextMenuStrip3
        Me.pic2.Location = New System.Drawing.Point(64, 4)
        Me.pic2.Name = "pic2"
        Me.pic2.Size = New System.Drawing.Size(40, 40)
        Me.pic2.TabIndex = 9
        Me.pic2.TabStop = False
        '
        'ContextMenuStrip3
        '
        Me.ContextMenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BearbeitenToolStripMenuItem2})
        Me.ContextMenuStrip3.Name = "ContextMenuStrip3"
        Me.ContextMenuStrip3.Size = New System.Drawing.Size(127, 26)
        '
        'BearbeitenToolStripMenuItem2
        '
        Me.BearbeitenToolStripMenuItem2.Name = "BearbeitenToolStripMenuItem2"
        Me.BearbeitenToolStripMenuItem2.Size = New System.Drawing.Size(126, 22)
        Me.BearbeitenToolStripMenuItem2.Text = "Bearbeiten"
        '
        'pic1
        '
        Me.pic1.BackColor = System.Drawing.Color.White
        Me.pic1.BackgroundImage = CType(resources.GetObject("pic1.BackgroundImage"), System.Drawing.Image)
        Me.pic1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pic1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic1.ContextMenuStrip = Me.ContextMenuStrip2
        Me.pic1.InitialImage = Nothing
        Me.pic1.Location = New System.Drawing.Point(18, 4)
        Me.pic1.Name = "pic1"
        Me.pic1.Size = New System.Drawing.Size(40, 40)
        Me.pic1.TabIndex = 8
        Me.pic1.TabStop = False
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BearbeitenToolStripMenuItem1})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(127, 26)
        '
        'BearbeitenToolStripMenuItem1
        '
        Me.BearbeitenToolStripMenuItem1.Name = "BearbeitenToolStripMenuItem1"
        Me.BearbeitenToolStripMenuItem1.Size = New System.Drawing.Size(126, 22)
        Me.BearbeitenToolStripMenuItem1.Text = "Bearbeiten"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BearbeitenToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(127, 26)
        '
        'BearbeitenToolStripMenuItem
        '
        Me.BearbeitenToolStripMenuItem.Name = "BearbeitenToolStripMenuItem"
        Me.BearbeitenToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.BearbeitenToolStripMenuItem.Text = "Bearbeiten"
        '
        'ContextMenuStrip6
        '
        Me.ContextMenuStrip6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2})
        Me.ContextMenuStrip6.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip6.Size = New System.Drawing.Size(127, 26)
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(126, 22)
        Me.ToolStripMenuItem2.Text = "Bearbeiten"
        '
        'ContextMenuStrip7
        '
        Me.ContextMenuStrip7.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem3})
        Me.ContextMenuStrip7.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip7.Size = New System.Drawing.Size(127, 26)
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(126, 22)
        Me.ToolStripMenuItem3.Text = "Bearbeiten"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.ebenenpanel1)
        Me.Panel3.Controls.Add(Me.ToolStrip1)
        Me.Panel3.Location = New System.Drawing.Point(5, 238)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(262, 197)
        Me.Panel3.TabIndex = 70
        '
        'ebenenpanel1
        '
        Me.ebenenpanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ebenenpanel1.AutoScroll = True
        Me.ebenenpanel1.BackColor = System.Drawing.Color.Transparent
        Me.ebenenpanel1.Location = New System.Drawing.Point(0, 0)
        Me.ebenenpanel1.Name = "ebenenpanel1"
        Me.ebenenpanel1.Size = New System.Drawing.Size(260, 167)
        Me.ebenenpanel1.TabIndex = 3
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ToolStrip1.BackgroundImage = Global.Foto_Editor.My.Resources.Resources.dhobanner_blue
        Me.ToolStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.neueebenebut, Me.ToolStripSeparator1, Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripSeparator2, Me.ToolStripButton3, Me.ToolStripButton4, Me.ToolStripLabel1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 170)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(260, 25)
        Me.ToolStrip1.TabIndex = 2
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'neueebenebut
        '
        Me.neueebenebut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.neueebenebut.Image = Global.Foto_Editor.My.Resources.Resources.neue_datei
        Me.neueebenebut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.neueebenebut.Name = "neueebenebut"
        Me.neueebenebut.Size = New System.Drawing.Size(23, 22)
        Me.neueebenebut.Text = "New Level..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = Global.Foto_Editor.My.Resources.Resources.kopieren
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "Copy Level"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = Global.Foto_Editor.My.Resources.Resources.cross
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton2.Text = "Delete Level"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = Global.Foto_Editor.My.Resources.Resources.pfeil_rauf
        Me.ToolStripButton3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton3.Text = "Level UP"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = Global.Foto_Editor.My.Resources.Resources.pfeil_runter
        Me.ToolStripButton4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton4.Text = "Level DOWN"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(46, 22)
        Me.ToolStripLabel1.Text = "             "
        '
        'levelbut1
        '
        Me.levelbut1.FlatAppearance.BorderSize = 0
        Me.levelbut1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.levelbut1.Image = Global.Foto_Editor.My.Resources.Resources.but_sidebar
        Me.levelbut1.Location = New System.Drawing.Point(3, 216)
        Me.levelbut1.Name = "levelbut1"
        Me.levelbut1.Size = New System.Drawing.Size(77, 23)
        Me.levelbut1.TabIndex = 71
        Me.levelbut1.Text = "Levels"
        Me.levelbut1.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Image = Global.Foto_Editor.My.Resources.Resources.but_sidebar1
        Me.Button1.Location = New System.Drawing.Point(77, 216)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(77, 23)
        Me.Button1.TabIndex = 72
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Image = Global.Foto_Editor.My.Resources.Resources.but_sidebar1
        Me.Button2.Location = New System.Drawing.Point(151, 216)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(77, 23)
        Me.Button2.TabIndex = 73
        Me.Button2.UseVisualStyleBackColor = True
        '
        'setmenu1
        '
        Me.setmenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.QualityToolStripMenuItem, Me.ToolStripSeparator3, Me.HighToolStripMenuItem, Me.MiddleToolStripMenuItem, Me.LowToolStripMenuItem})
        Me.setmenu1.Name = "setmenu1"
        Me.setmenu1.Size = New System.Drawing.Size(109, 98)
        '
        'QualityToolStripMenuItem
        '
        Me.QualityToolStripMenuItem.Enabled = False
        Me.QualityToolStripMenuItem.Name = "QualityToolStripMenuItem"
        Me.QualityToolStripMenuItem.Size = New System.Drawing.Size(108, 22)
        Me.QualityToolStripMenuItem.Text = "Quality"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(105, 6)
        '
        'HighToolStripMenuItem
        '
        Me.HighToolStripMenuItem.Name = "HighToolStripMenuItem"
        Me.HighToolStripMenuItem.Size = New System.Drawing.Size(108, 22)
        Me.HighToolStripMenuItem.Text = "High"
        '
        'MiddleToolStripMenuItem
        '
        Me.MiddleToolStripMenuItem.Checked = True
        Me.MiddleToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MiddleToolStripMenuItem.Name = "MiddleToolStripMenuItem"
        Me.MiddleToolStripMenuItem.Size = New System.Drawing.Size(108, 22)
        Me.MiddleToolStripMenuItem.Text = "Middle"
        '
        'LowToolStripMenuItem
        '
        Me.LowToolStripMenuItem.Name = "LowToolStripMenuItem"
        Me.LowToolStripMenuItem.Size = New System.Drawing.Size(108, 22)
        Me.LowToolStripMenuItem.Text = "Low"
        '
        'usc_sidebar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.BackgroundImage = Global.Foto_Editor.My.Resources.Resources.sidebartop_blue
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.levelbut1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.histobut1)
        Me.Controls.Add(Me.previewbut1)
        Me.Controls.Add(Me.infobut1)
        Me.Controls.Add(Me.histopanel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.previewpanel)
        Me.Name = "usc_sidebar"
        Me.Size = New System.Drawing.Size(271, 694)
        Me.histopanel1.ResumeLayout(False)
        Me.histopanel1.PerformLayout()
        CType(Me.loadpicbox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.histopic1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.previewpanel.ResumeLayout(False)
        CType(Me.vorschaupic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.vorschaumenu1.ResumeLayout(False)
        CType(Me.colorpic1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.farbepic1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.we_gr1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.pic5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip8.ResumeLayout(False)
        CType(Me.pic4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip5.ResumeLayout(False)
        CType(Me.pic3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip4.ResumeLayout(False)
        CType(Me.pic2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip3.ResumeLayout(False)
        CType(Me.pic1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ContextMenuStrip6.ResumeLayout(False)
        Me.ContextMenuStrip7.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.setmenu1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents histopanel1 As System.Windows.Forms.Panel
    Friend WithEvents histobut1 As System.Windows.Forms.Button
    Friend WithEvents previewbut1 As System.Windows.Forms.Button
    Friend WithEvents infobut1 As System.Windows.Forms.Button
    Friend WithEvents histopic1 As System.Windows.Forms.PictureBox
    Friend WithEvents previewpanel As System.Windows.Forms.Panel
    Friend WithEvents vorschaupic As System.Windows.Forms.PictureBox
    Friend WithEvents colorpic1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ColorPalette1 As Global.Foto_Editor.usc_ColorPalette
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents rgblbl1 As System.Windows.Forms.Label
    Friend WithEvents farbepic1 As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents we_gr1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents vorschaumenu1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents vorschaubildbearbeiten As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents vorschaubildspeichern As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents vorschaubildzwischenablage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Slot1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Slot2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Slot3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Slot4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HintergrundToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TransparentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator33 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BenutzerdefFarbeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents pic5 As System.Windows.Forms.PictureBox
    Friend WithEvents pic4 As System.Windows.Forms.PictureBox
    Friend WithEvents pic3 As System.Windows.Forms.PictureBox
    Friend WithEvents pic2 As System.Windows.Forms.PictureBox
    Friend WithEvents pic1 As System.Windows.Forms.PictureBox
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents BearbeitenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents BearbeitenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip4 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents BearbeitenToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip3 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents BearbeitenToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip5 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip6 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip7 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip8 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Slot5ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents neueebenebut As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ebenenpanel1 As System.Windows.Forms.Panel
    Friend WithEvents levelbut1 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents loadpicbox1 As System.Windows.Forms.PictureBox
    Friend WithEvents aktbut1 As System.Windows.Forms.Button
    Friend WithEvents setbut1 As System.Windows.Forms.Button
    Friend WithEvents setmenu1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents QualityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HighToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MiddleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
