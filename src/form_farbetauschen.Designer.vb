<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_farbetauschen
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
        Me.farbe1pic = New System.Windows.Forms.PictureBox()
        Me.farbe1but = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.farbe2pic = New System.Windows.Forms.PictureBox()
        Me.farbe2but = New System.Windows.Forms.Button()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.okbut = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        CType(Me.farbe1pic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.farbe2pic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.farbe1pic)
        Me.GroupBox1.Controls.Add(Me.farbe1but)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.farbe2pic)
        Me.GroupBox1.Controls.Add(Me.farbe2but)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(315, 124)
        Me.GroupBox1.TabIndex = 19
        Me.GroupBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(103, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Color to replace:"
        '
        'farbe1pic
        '
        Me.farbe1pic.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.farbe1pic.Location = New System.Drawing.Point(130, 30)
        Me.farbe1pic.Name = "farbe1pic"
        Me.farbe1pic.Size = New System.Drawing.Size(60, 25)
        '
        'farbe1but
        '
        Me.farbe1but.Location = New System.Drawing.Point(205, 31)
        Me.farbe1but.Name = "farbe1but"
        Me.farbe1but.Size = New System.Drawing.Size(90, 23)
        Me.farbe1but.TabIndex = 3
        Me.farbe1but.Text = "Choose..."
        Me.farbe1but.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 81)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "New color:"
        '
        'farbe2pic
        '
        Me.farbe2pic.BackColor = System.Drawing.Color.White
        Me.farbe2pic.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.farbe2pic.Location = New System.Drawing.Point(130, 75)
        Me.farbe2pic.Name = "farbe2pic"
        Me.farbe2pic.Size = New System.Drawing.Size(60, 25)
        '
        'farbe2but
        '
        Me.farbe2but.Location = New System.Drawing.Point(205, 76)
        Me.farbe2but.Name = "farbe2but"
        Me.farbe2but.Size = New System.Drawing.Size(90, 23)
        Me.farbe2but.TabIndex = 6
        Me.farbe2but.Text = "Choose..."
        Me.farbe2but.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(163, 150)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(79, 23)
        Me.Button1.TabIndex = 20
        Me.Button1.Text = "Restore"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'okbut
        '
        Me.okbut.Location = New System.Drawing.Point(248, 150)
        Me.okbut.Name = "okbut"
        Me.okbut.Size = New System.Drawing.Size(79, 23)
        Me.okbut.TabIndex = 18
        Me.okbut.Text = "Apply"
        Me.okbut.UseVisualStyleBackColor = True
        '
        'form_farbetauschen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(339, 185)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.okbut)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "form_farbetauschen"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Exchange Color"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.farbe1pic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.farbe2pic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents farbe1pic As System.Windows.Forms.PictureBox
    Friend WithEvents farbe1but As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents farbe2pic As System.Windows.Forms.PictureBox
    Friend WithEvents farbe2but As System.Windows.Forms.Button
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents okbut As System.Windows.Forms.Button
End Class
