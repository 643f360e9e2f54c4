<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class usc_pinselauswahl
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ListViewGroup1 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Pinsel", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup2 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Textur", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Pinsel1")
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Pinsel2")
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Textur1")
        Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Textur2")
        Dim ListViewItem5 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Textur3")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(usc_pinselauswahl))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.titellabel1 = New System.Windows.Forms.Label()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.Texturliste1 = New System.Windows.Forms.ImageList(Me.components)
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(169, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(15, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "X"
        '
        'titellabel1
        '
        Me.titellabel1.AutoSize = True
        Me.titellabel1.BackColor = System.Drawing.Color.Transparent
        Me.titellabel1.ForeColor = System.Drawing.Color.Black
        Me.titellabel1.Location = New System.Drawing.Point(4, 1)
        Me.titellabel1.Name = "titellabel1"
        Me.titellabel1.Size = New System.Drawing.Size(57, 13)
        Me.titellabel1.TabIndex = 5
        Me.titellabel1.Text = "Paintbrush"
        '
        'ListView1
        '
        Me.ListView1.GridLines = True
        ListViewGroup1.Header = "Pinsel"
        ListViewGroup1.Name = "Pinsel"
        ListViewGroup2.Header = "Textur"
        ListViewGroup2.Name = "Textur"
        Me.ListView1.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListViewGroup1, ListViewGroup2})
        ListViewItem1.Group = ListViewGroup1
        ListViewItem1.StateImageIndex = 0
        ListViewItem2.Checked = True
        ListViewItem2.Group = ListViewGroup1
        ListViewItem2.StateImageIndex = 1
        ListViewItem3.Checked = True
        ListViewItem3.Group = ListViewGroup2
        ListViewItem3.StateImageIndex = 2
        ListViewItem4.Checked = True
        ListViewItem4.Group = ListViewGroup2
        ListViewItem4.StateImageIndex = 3
        ListViewItem5.Checked = True
        ListViewItem5.Group = ListViewGroup2
        ListViewItem5.StateImageIndex = 4
        Me.ListView1.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1, ListViewItem2, ListViewItem3, ListViewItem4, ListViewItem5})
        Me.ListView1.Location = New System.Drawing.Point(4, 21)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(178, 197)
        Me.ListView1.StateImageList = Me.Texturliste1
        Me.ListView1.TabIndex = 6
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.List
        '
        'Texturliste1
        '
        Me.Texturliste1.ImageStream = CType(resources.GetObject("Texturliste1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Texturliste1.TransparentColor = System.Drawing.Color.Transparent
        Me.Texturliste1.Images.SetKeyName(0, "pinsel_normal.ico")
        Me.Texturliste1.Images.SetKeyName(1, "pinsel_opacity.ico")
        Me.Texturliste1.Images.SetKeyName(2, "pinsel_chaos.ico")
        Me.Texturliste1.Images.SetKeyName(3, "textur_fog.ico")
        Me.Texturliste1.Images.SetKeyName(4, "textur_cross.ico")
        '
        'usc_pinselauswahl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.ebenden_blue
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.titellabel1)
        Me.Controls.Add(Me.Label1)
        Me.Name = "usc_pinselauswahl"
        Me.Size = New System.Drawing.Size(185, 228)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents titellabel1 As System.Windows.Forms.Label
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Texturliste1 As System.Windows.Forms.ImageList

End Class
