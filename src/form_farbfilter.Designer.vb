<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_farbfilter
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
        Me.rotlblmin = New System.Windows.Forms.Label()
        Me.tbrotmin = New System.Windows.Forms.TrackBar()
        Me.gruenlblmin = New System.Windows.Forms.Label()
        Me.tbgruenmin = New System.Windows.Forms.TrackBar()
        Me.blaulblmin = New System.Windows.Forms.Label()
        Me.tbblaumin = New System.Windows.Forms.TrackBar()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rotlblmax = New System.Windows.Forms.Label()
        Me.tbrotmax = New System.Windows.Forms.TrackBar()
        Me.gruenlblmax = New System.Windows.Forms.Label()
        Me.tbgruenmax = New System.Windows.Forms.TrackBar()
        Me.blaulblmax = New System.Windows.Forms.Label()
        Me.tbblaumax = New System.Windows.Forms.TrackBar()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.okbut = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.tbrotmin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbgruenmin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbblaumin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbrotmax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbgruenmax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbblaumax, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rotlblmin)
        Me.GroupBox1.Controls.Add(Me.tbrotmin)
        Me.GroupBox1.Controls.Add(Me.gruenlblmin)
        Me.GroupBox1.Controls.Add(Me.tbgruenmin)
        Me.GroupBox1.Controls.Add(Me.blaulblmin)
        Me.GroupBox1.Controls.Add(Me.tbblaumin)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(315, 190)
        Me.GroupBox1.TabIndex = 19
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Minimum"
        '
        'rotlblmin
        '
        Me.rotlblmin.AutoSize = True
        Me.rotlblmin.Location = New System.Drawing.Point(15, 37)
        Me.rotlblmin.Name = "rotlblmin"
        Me.rotlblmin.Size = New System.Drawing.Size(19, 13)
        Me.rotlblmin.TabIndex = 1
        Me.rotlblmin.Text = "Red"
        '
        'tbrotmin
        '
        Me.tbrotmin.LargeChange = 16
        Me.tbrotmin.Location = New System.Drawing.Point(70, 25)
        Me.tbrotmin.Maximum = 255
        Me.tbrotmin.Minimum = 0
        Me.tbrotmin.Name = "tbrotmin"
        Me.tbrotmin.Size = New System.Drawing.Size(230, 45)
        Me.tbrotmin.TabIndex = 2
        Me.tbrotmin.TickFrequency = 16
        Me.tbrotmin.Value = 0
        '
        'gruenlblmin
        '
        Me.gruenlblmin.AutoSize = True
        Me.gruenlblmin.Location = New System.Drawing.Point(15, 92)
        Me.gruenlblmin.Name = "gruenlblmin"
        Me.gruenlblmin.Size = New System.Drawing.Size(31, 13)
        Me.gruenlblmin.TabIndex = 3
        Me.gruenlblmin.Text = "Green"
        '
        'tbgruenmin
        '
        Me.tbgruenmin.LargeChange = 16
        Me.tbgruenmin.Location = New System.Drawing.Point(70, 80)
        Me.tbgruenmin.Maximum = 255
        Me.tbgruenmin.Minimum = 0
        Me.tbgruenmin.Name = "tbgruenmin"
        Me.tbgruenmin.Size = New System.Drawing.Size(230, 45)
        Me.tbgruenmin.TabIndex = 4
        Me.tbgruenmin.TickFrequency = 16
        Me.tbgruenmin.Value = 0
        '
        'blaulblmin
        '
        Me.blaulblmin.AutoSize = True
        Me.blaulblmin.Location = New System.Drawing.Point(15, 147)
        Me.blaulblmin.Name = "blaulblmin"
        Me.blaulblmin.Size = New System.Drawing.Size(25, 13)
        Me.blaulblmin.TabIndex = 5
        Me.blaulblmin.Text = "Blue"
        '
        'tbblaumin
        '
        Me.tbblaumin.LargeChange = 16
        Me.tbblaumin.Location = New System.Drawing.Point(70, 135)
        Me.tbblaumin.Maximum = 255
        Me.tbblaumin.Minimum = 0
        Me.tbblaumin.Name = "tbblaumin"
        Me.tbblaumin.Size = New System.Drawing.Size(230, 45)
        Me.tbblaumin.TabIndex = 6
        Me.tbblaumin.TickFrequency = 16
        Me.tbblaumin.Value = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rotlblmax)
        Me.GroupBox2.Controls.Add(Me.tbrotmax)
        Me.GroupBox2.Controls.Add(Me.gruenlblmax)
        Me.GroupBox2.Controls.Add(Me.tbgruenmax)
        Me.GroupBox2.Controls.Add(Me.blaulblmax)
        Me.GroupBox2.Controls.Add(Me.tbblaumax)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 208)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(315, 190)
        Me.GroupBox2.TabIndex = 21
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Maximum"
        '
        'rotlblmax
        '
        Me.rotlblmax.AutoSize = True
        Me.rotlblmax.Location = New System.Drawing.Point(15, 37)
        Me.rotlblmax.Name = "rotlblmax"
        Me.rotlblmax.Size = New System.Drawing.Size(19, 13)
        Me.rotlblmax.TabIndex = 8
        Me.rotlblmax.Text = "Red"
        '
        'tbrotmax
        '
        Me.tbrotmax.LargeChange = 16
        Me.tbrotmax.Location = New System.Drawing.Point(70, 25)
        Me.tbrotmax.Maximum = 255
        Me.tbrotmax.Minimum = 0
        Me.tbrotmax.Name = "tbrotmax"
        Me.tbrotmax.Size = New System.Drawing.Size(230, 45)
        Me.tbrotmax.TabIndex = 9
        Me.tbrotmax.TickFrequency = 16
        Me.tbrotmax.Value = 255
        '
        'gruenlblmax
        '
        Me.gruenlblmax.AutoSize = True
        Me.gruenlblmax.Location = New System.Drawing.Point(15, 92)
        Me.gruenlblmax.Name = "gruenlblmax"
        Me.gruenlblmax.Size = New System.Drawing.Size(31, 13)
        Me.gruenlblmax.TabIndex = 10
        Me.gruenlblmax.Text = "Green"
        '
        'tbgruenmax
        '
        Me.tbgruenmax.LargeChange = 16
        Me.tbgruenmax.Location = New System.Drawing.Point(70, 80)
        Me.tbgruenmax.Maximum = 255
        Me.tbgruenmax.Minimum = 0
        Me.tbgruenmax.Name = "tbgruenmax"
        Me.tbgruenmax.Size = New System.Drawing.Size(230, 45)
        Me.tbgruenmax.TabIndex = 11
        Me.tbgruenmax.TickFrequency = 16
        Me.tbgruenmax.Value = 255
        '
        'blaulblmax
        '
        Me.blaulblmax.AutoSize = True
        Me.blaulblmax.Location = New System.Drawing.Point(15, 147)
        Me.blaulblmax.Name = "blaulblmax"
        Me.blaulblmax.Size = New System.Drawing.Size(25, 13)
        Me.blaulblmax.TabIndex = 12
        Me.blaulblmax.Text = "Blue"
        '
        'tbblaumax
        '
        Me.tbblaumax.LargeChange = 16
        Me.tbblaumax.Location = New System.Drawing.Point(70, 135)
        Me.tbblaumax.Maximum = 255
        Me.tbblaumax.Minimum = 0
        Me.tbblaumax.Name = "tbblaumax"
        Me.tbblaumax.Size = New System.Drawing.Size(230, 45)
        Me.tbblaumax.TabIndex = 13
        Me.tbblaumax.TickFrequency = 16
        Me.tbblaumax.Value = 255
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(163, 412)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(79, 23)
        Me.Button1.TabIndex = 20
        Me.Button1.Text = "Restore"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'okbut
        '
        Me.okbut.Location = New System.Drawing.Point(248, 412)
        Me.okbut.Name = "okbut"
        Me.okbut.Size = New System.Drawing.Size(79, 23)
        Me.okbut.TabIndex = 18
        Me.okbut.Text = "Apply"
        Me.okbut.UseVisualStyleBackColor = True
        '
        'form_farbfilter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(339, 447)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.okbut)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "form_farbfilter"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Color Filter"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.tbrotmin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbgruenmin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbblaumin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbrotmax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbgruenmax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbblaumax, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rotlblmin As System.Windows.Forms.Label
    Friend WithEvents tbrotmin As System.Windows.Forms.TrackBar
    Friend WithEvents gruenlblmin As System.Windows.Forms.Label
    Friend WithEvents tbgruenmin As System.Windows.Forms.TrackBar
    Friend WithEvents blaulblmin As System.Windows.Forms.Label
    Friend WithEvents tbblaumin As System.Windows.Forms.TrackBar
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rotlblmax As System.Windows.Forms.Label
    Friend WithEvents tbrotmax As System.Windows.Forms.TrackBar
    Friend WithEvents gruenlblmax As System.Windows.Forms.Label
    Friend WithEvents tbgruenmax As System.Windows.Forms.TrackBar
    Friend WithEvents blaulblmax As System.Windows.Forms.Label
    Friend WithEvents tbblaumax As System.Windows.Forms.TrackBar
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents okbut As System.Windows.Forms.Button
End Class
