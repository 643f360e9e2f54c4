<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_bildcopy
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
        Me.tb_quelle = New System.Windows.Forms.TextBox()
        Me.quellebut = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.tb_ziel = New System.Windows.Forms.TextBox()
        Me.zielbut = New System.Windows.Forms.Button()
        Me.kopierenbut = New System.Windows.Forms.Button()
        Me.lbl_ergebnis = New System.Windows.Forms.Label()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'tb_quelle
        '
        Me.tb_quelle.Location = New System.Drawing.Point(12, 20)
        Me.tb_quelle.Name = "tb_quelle"
        Me.tb_quelle.Size = New System.Drawing.Size(300, 20)
        Me.tb_quelle.TabIndex = 0
        '
        'quellebut
        '
        Me.quellebut.Location = New System.Drawing.Point(318, 18)
        Me.quellebut.Name = "quellebut"
        Me.quellebut.Size = New System.Drawing.Size(30, 23)
        Me.quellebut.TabIndex = 1
        Me.quellebut.Text = "..."
        Me.quellebut.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.tb_quelle)
        Me.GroupBox1.Controls.Add(Me.quellebut)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(360, 52)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Source folder"
        '
        'tb_ziel
        '
        Me.tb_ziel.Location = New System.Drawing.Point(12, 20)
        Me.tb_ziel.Name = "tb_ziel"
        Me.tb_ziel.Size = New System.Drawing.Size(300, 20)
        Me.tb_ziel.TabIndex = 0
        '
        'zielbut
        '
        Me.zielbut.Location = New System.Drawing.Point(318, 18)
        Me.zielbut.Name = "zielbut"
        Me.zielbut.Size = New System.Drawing.Size(30, 23)
        Me.zielbut.TabIndex = 1
        Me.zielbut.Text = "..."
        Me.zielbut.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.tb_ziel)
        Me.GroupBox2.Controls.Add(Me.zielbut)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 70)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(360, 52)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Target folder"
        '
        'kopierenbut
        '
        Me.kopierenbut.Location = New System.Drawing.Point(293, 132)
        Me.kopierenbut.Name = "kopierenbut"
        Me.kopierenbut.Size = New System.Drawing.Size(79, 23)
        Me.kopierenbut.TabIndex = 2
        Me.kopierenbut.Text = "Copy"
        Me.kopierenbut.UseVisualStyleBackColor = True
        '
        'lbl_ergebnis
        '
        Me.lbl_ergebnis.Location = New System.Drawing.Point(12, 137)
        Me.lbl_ergebnis.Name = "lbl_ergebnis"
        Me.lbl_ergebnis.Size = New System.Drawing.Size(270, 13)
        Me.lbl_ergebnis.TabIndex = 3
        '
        'form_bildcopy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 167)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.kopierenbut)
        Me.Controls.Add(Me.lbl_ergebnis)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "form_bildcopy"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Transfer Images"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents tb_quelle As System.Windows.Forms.TextBox
    Friend WithEvents quellebut As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents tb_ziel As System.Windows.Forms.TextBox
    Friend WithEvents zielbut As System.Windows.Forms.Button
    Friend WithEvents kopierenbut As System.Windows.Forms.Button
    Friend WithEvents lbl_ergebnis As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
End Class
