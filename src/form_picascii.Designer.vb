<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_picascii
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.nud_spalten = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.nud_zeilen = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.nud_schwelle = New System.Windows.Forms.NumericUpDown()
        Me.vorschau = New System.Windows.Forms.PictureBox()
        Me.convertbut = New System.Windows.Forms.Button()
        Me.savebut = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.tb_ascii = New System.Windows.Forms.TextBox()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.GroupBox1.SuspendLayout()
        CType(Me.nud_spalten, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_zeilen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_schwelle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vorschau, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Columns:"
        '
        'nud_spalten
        '
        Me.nud_spalten.Location = New System.Drawing.Point(100, 25)
        Me.nud_spalten.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nud_spalten.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nud_spalten.Name = "nud_spalten"
        Me.nud_spalten.Size = New System.Drawing.Size(100, 20)
        Me.nud_spalten.TabIndex = 1
        Me.nud_spalten.Value = New Decimal(New Integer() {80, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Rows:"
        '
        'nud_zeilen
        '
        Me.nud_zeilen.Location = New System.Drawing.Point(100, 55)
        Me.nud_zeilen.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nud_zeilen.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nud_zeilen.Name = "nud_zeilen"
        Me.nud_zeilen.Size = New System.Drawing.Size(100, 20)
        Me.nud_zeilen.TabIndex = 3
        Me.nud_zeilen.Value = New Decimal(New Integer() {40, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 87)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Threshold:"
        '
        'nud_schwelle
        '
        Me.nud_schwelle.Location = New System.Drawing.Point(100, 85)
        Me.nud_schwelle.Name = "nud_schwelle"
        Me.nud_schwelle.Size = New System.Drawing.Size(100, 20)
        Me.nud_schwelle.TabIndex = 5
        '
        'vorschau
        '
        Me.vorschau.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.vorschau.Location = New System.Drawing.Point(12, 118)
        Me.vorschau.Name = "vorschau"
        Me.vorschau.Size = New System.Drawing.Size(202, 202)
        Me.vorschau.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.vorschau.TabIndex = 6
        Me.vorschau.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.nud_spalten)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.nud_zeilen)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.nud_schwelle)
        Me.GroupBox1.Controls.Add(Me.vorschau)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(228, 332)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Settings"
        '
        'convertbut
        '
        Me.convertbut.Location = New System.Drawing.Point(12, 354)
        Me.convertbut.Name = "convertbut"
        Me.convertbut.Size = New System.Drawing.Size(110, 23)
        Me.convertbut.TabIndex = 1
        Me.convertbut.Text = "Convert"
        Me.convertbut.UseVisualStyleBackColor = True
        '
        'savebut
        '
        Me.savebut.Location = New System.Drawing.Point(130, 354)
        Me.savebut.Name = "savebut"
        Me.savebut.Size = New System.Drawing.Size(110, 23)
        Me.savebut.TabIndex = 2
        Me.savebut.Text = "Save..."
        Me.savebut.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(12, 387)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(228, 16)
        Me.ProgressBar1.TabIndex = 3
        '
        'tb_ascii
        '
        Me.tb_ascii.Font = New System.Drawing.Font("Courier New", 6.0!)
        Me.tb_ascii.Location = New System.Drawing.Point(250, 17)
        Me.tb_ascii.Multiline = True
        Me.tb_ascii.Name = "tb_ascii"
        Me.tb_ascii.ReadOnly = True
        Me.tb_ascii.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.tb_ascii.Size = New System.Drawing.Size(520, 386)
        Me.tb_ascii.TabIndex = 4
        Me.tb_ascii.WordWrap = False
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "Text (*.txt)|*.txt"
        '
        'form_picascii
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(782, 415)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.convertbut)
        Me.Controls.Add(Me.savebut)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.tb_ascii)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "form_picascii"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Image to ASCII"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.nud_spalten, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_zeilen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_schwelle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vorschau, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents nud_spalten As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents nud_zeilen As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents nud_schwelle As System.Windows.Forms.NumericUpDown
    Friend WithEvents vorschau As System.Windows.Forms.PictureBox
    Friend WithEvents convertbut As System.Windows.Forms.Button
    Friend WithEvents savebut As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents tb_ascii As System.Windows.Forms.TextBox
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
End Class
