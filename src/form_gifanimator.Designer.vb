<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_gifanimator
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lb_bilder = New System.Windows.Forms.ListBox()
        Me.addbut = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.nud_delay = New System.Windows.Forms.NumericUpDown()
        Me.savebut = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.GroupBox1.SuspendLayout()
        CType(Me.nud_delay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lb_bilder
        '
        Me.lb_bilder.FormattingEnabled = True
        Me.lb_bilder.HorizontalScrollbar = True
        Me.lb_bilder.Location = New System.Drawing.Point(12, 20)
        Me.lb_bilder.Name = "lb_bilder"
        Me.lb_bilder.Size = New System.Drawing.Size(350, 160)
        Me.lb_bilder.TabIndex = 0
        '
        'addbut
        '
        Me.addbut.Location = New System.Drawing.Point(283, 188)
        Me.addbut.Name = "addbut"
        Me.addbut.Size = New System.Drawing.Size(79, 23)
        Me.addbut.TabIndex = 1
        Me.addbut.Text = "Add..."
        Me.addbut.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lb_bilder)
        Me.GroupBox1.Controls.Add(Me.addbut)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(375, 222)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Frames"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 250)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Delay (ms):"
        '
        'nud_delay
        '
        Me.nud_delay.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nud_delay.Location = New System.Drawing.Point(90, 248)
        Me.nud_delay.Maximum = New Decimal(New Integer() {60000, 0, 0, 0})
        Me.nud_delay.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nud_delay.Name = "nud_delay"
        Me.nud_delay.Size = New System.Drawing.Size(80, 20)
        Me.nud_delay.TabIndex = 2
        Me.nud_delay.Value = New Decimal(New Integer() {500, 0, 0, 0})
        '
        'savebut
        '
        Me.savebut.Location = New System.Drawing.Point(308, 246)
        Me.savebut.Name = "savebut"
        Me.savebut.Size = New System.Drawing.Size(79, 23)
        Me.savebut.TabIndex = 3
        Me.savebut.Text = "Save..."
        Me.savebut.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Pictures|*.bmp;*.jpg;*.jpeg;*.png;*.gif;*.tif;*.tiff"
        Me.OpenFileDialog1.Multiselect = True
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "GIF Animation (*.gif)|*.gif"
        '
        'form_gifanimator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(399, 281)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.nud_delay)
        Me.Controls.Add(Me.savebut)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "form_gifanimator"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GIF Animation"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.nud_delay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lb_bilder As System.Windows.Forms.ListBox
    Friend WithEvents addbut As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents nud_delay As System.Windows.Forms.NumericUpDown
    Friend WithEvents savebut As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
End Class
