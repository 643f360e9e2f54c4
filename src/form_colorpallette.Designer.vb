<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_colorpallette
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
        Me.linkspic = New System.Windows.Forms.PictureBox()
        Me.linksbut = New System.Windows.Forms.Button()
        Me.rechtspic = New System.Windows.Forms.PictureBox()
        Me.rechtsbut = New System.Windows.Forms.Button()
        Me.okbut = New System.Windows.Forms.Button()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.GroupBox1.SuspendLayout()
        CType(Me.linkspic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rechtspic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.linkspic)
        Me.GroupBox1.Controls.Add(Me.linksbut)
        Me.GroupBox1.Controls.Add(Me.rechtspic)
        Me.GroupBox1.Controls.Add(Me.rechtsbut)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(220, 90)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Colors"
        '
        'linkspic
        '
        Me.linkspic.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.linkspic.Location = New System.Drawing.Point(15, 22)
        Me.linkspic.Name = "linkspic"
        Me.linkspic.Size = New System.Drawing.Size(23, 23)
        Me.linkspic.TabIndex = 0
        Me.linkspic.TabStop = False
        '
        'linksbut
        '
        Me.linksbut.Location = New System.Drawing.Point(50, 22)
        Me.linksbut.Name = "linksbut"
        Me.linksbut.Size = New System.Drawing.Size(150, 23)
        Me.linksbut.TabIndex = 1
        Me.linksbut.Text = "Left color..."
        Me.linksbut.UseVisualStyleBackColor = True
        '
        'rechtspic
        '
        Me.rechtspic.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rechtspic.Location = New System.Drawing.Point(15, 54)
        Me.rechtspic.Name = "rechtspic"
        Me.rechtspic.Size = New System.Drawing.Size(23, 23)
        Me.rechtspic.TabIndex = 2
        Me.rechtspic.TabStop = False
        '
        'rechtsbut
        '
        Me.rechtsbut.Location = New System.Drawing.Point(50, 54)
        Me.rechtsbut.Name = "rechtsbut"
        Me.rechtsbut.Size = New System.Drawing.Size(150, 23)
        Me.rechtsbut.TabIndex = 3
        Me.rechtsbut.Text = "Right color..."
        Me.rechtsbut.UseVisualStyleBackColor = True
        '
        'okbut
        '
        Me.okbut.Location = New System.Drawing.Point(153, 116)
        Me.okbut.Name = "okbut"
        Me.okbut.Size = New System.Drawing.Size(79, 23)
        Me.okbut.TabIndex = 1
        Me.okbut.Text = "OK"
        Me.okbut.UseVisualStyleBackColor = True
        '
        'form_colorpallette
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(244, 151)
        Me.Controls.Add(Me.okbut)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "form_colorpallette"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Color Palette"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.linkspic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rechtspic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents linkspic As System.Windows.Forms.PictureBox
    Friend WithEvents linksbut As System.Windows.Forms.Button
    Friend WithEvents rechtspic As System.Windows.Forms.PictureBox
    Friend WithEvents rechtsbut As System.Windows.Forms.Button
    Friend WithEvents okbut As System.Windows.Forms.Button
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
End Class
