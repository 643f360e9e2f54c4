<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class usc_toolbox
    Inherits System.Windows.Forms.UserControl

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Enabled = False
        Me.Button1.Location = New System.Drawing.Point(3, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(47, 28)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Mark"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Enabled = False
        Me.Button2.Location = New System.Drawing.Point(3, 33)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(47, 28)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Cut"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Enabled = False
        Me.Button3.Location = New System.Drawing.Point(3, 63)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(47, 28)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "Measure"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Enabled = False
        Me.Button4.Location = New System.Drawing.Point(3, 93)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(47, 28)
        Me.Button4.TabIndex = 3
        Me.Button4.Text = "Pen"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Enabled = False
        Me.Button5.Location = New System.Drawing.Point(3, 123)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(47, 28)
        Me.Button5.TabIndex = 4
        Me.Button5.Text = "Brush"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Enabled = False
        Me.Button6.Location = New System.Drawing.Point(3, 153)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(47, 28)
        Me.Button6.TabIndex = 5
        Me.Button6.Text = "Picker"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Enabled = False
        Me.Button7.Location = New System.Drawing.Point(3, 183)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(47, 28)
        Me.Button7.TabIndex = 6
        Me.Button7.Text = "Fill"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Enabled = False
        Me.Button8.Location = New System.Drawing.Point(3, 213)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(47, 28)
        Me.Button8.TabIndex = 7
        Me.Button8.Text = "Line"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Enabled = False
        Me.Button9.Location = New System.Drawing.Point(3, 243)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(47, 28)
        Me.Button9.TabIndex = 8
        Me.Button9.Text = "Rect"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Enabled = False
        Me.Button10.Location = New System.Drawing.Point(3, 273)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(47, 28)
        Me.Button10.TabIndex = 9
        Me.Button10.Text = "G-Rect"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Enabled = False
        Me.Button11.Location = New System.Drawing.Point(3, 303)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(47, 28)
        Me.Button11.TabIndex = 10
        Me.Button11.Text = "Circle"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Enabled = False
        Me.Button12.Location = New System.Drawing.Point(3, 333)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(47, 28)
        Me.Button12.TabIndex = 11
        Me.Button12.Text = "G-Circ"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Enabled = False
        Me.Button13.Location = New System.Drawing.Point(3, 363)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(47, 28)
        Me.Button13.TabIndex = 12
        Me.Button13.Text = "Zoom"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Enabled = False
        Me.Button14.Location = New System.Drawing.Point(3, 393)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(47, 28)
        Me.Button14.TabIndex = 13
        Me.Button14.Text = "Text"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'usc_toolbox
        '
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.Button14)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!)
        Me.Name = "usc_toolbox"
        Me.Size = New System.Drawing.Size(53, 431)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
End Class
