<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_helligkeit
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
        Me.tb1 = New System.Windows.Forms.TrackBar()
        Me.text2lbl = New System.Windows.Forms.Label()
        Me.text1lbl = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.okbut = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        CType(Me.tb1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.tb1)
        Me.GroupBox1.Controls.Add(Me.text2lbl)
        Me.GroupBox1.Controls.Add(Me.text1lbl)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(315, 124)
        Me.GroupBox1.TabIndex = 19
        Me.GroupBox1.TabStop = False
        '
        'tb1
        '
        Me.tb1.LargeChange = 10
        Me.tb1.Location = New System.Drawing.Point(23, 37)
        Me.tb1.Maximum = 100
        Me.tb1.Minimum = -100
        Me.tb1.Name = "tb1"
        Me.tb1.Size = New System.Drawing.Size(270, 45)
        Me.tb1.TabIndex = 9
        Me.tb1.TickFrequency = 10
        Me.tb1.Value = 0
        '
        'text2lbl
        '
        Me.text2lbl.AutoSize = True
        Me.text2lbl.Location = New System.Drawing.Point(262, 85)
        Me.text2lbl.Name = "text2lbl"
        Me.text2lbl.Size = New System.Drawing.Size(25, 13)
        Me.text2lbl.TabIndex = 11
        Me.text2lbl.Text = "More"
        '
        'text1lbl
        '
        Me.text1lbl.AutoSize = True
        Me.text1lbl.Location = New System.Drawing.Point(20, 85)
        Me.text1lbl.Name = "text1lbl"
        Me.text1lbl.Size = New System.Drawing.Size(25, 13)
        Me.text1lbl.TabIndex = 10
        Me.text1lbl.Text = "Less"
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
        'form_helligkeit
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
        Me.Name = "form_helligkeit"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Brightness"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.tb1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents tb1 As System.Windows.Forms.TrackBar
    Friend WithEvents text2lbl As System.Windows.Forms.Label
    Friend WithEvents text1lbl As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents okbut As System.Windows.Forms.Button
End Class
