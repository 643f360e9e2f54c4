<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_colorbalance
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
        Me.rotlbl = New System.Windows.Forms.Label()
        Me.tbrot = New System.Windows.Forms.TrackBar()
        Me.gruenlbl = New System.Windows.Forms.Label()
        Me.tbgruen = New System.Windows.Forms.TrackBar()
        Me.blaulbl = New System.Windows.Forms.Label()
        Me.tbblau = New System.Windows.Forms.TrackBar()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.okbut = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        CType(Me.tbrot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbgruen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbblau, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rotlbl)
        Me.GroupBox1.Controls.Add(Me.tbrot)
        Me.GroupBox1.Controls.Add(Me.gruenlbl)
        Me.GroupBox1.Controls.Add(Me.tbgruen)
        Me.GroupBox1.Controls.Add(Me.blaulbl)
        Me.GroupBox1.Controls.Add(Me.tbblau)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(315, 190)
        Me.GroupBox1.TabIndex = 19
        Me.GroupBox1.TabStop = False
        '
        'rotlbl
        '
        Me.rotlbl.AutoSize = True
        Me.rotlbl.Location = New System.Drawing.Point(15, 37)
        Me.rotlbl.Name = "rotlbl"
        Me.rotlbl.Size = New System.Drawing.Size(19, 13)
        Me.rotlbl.TabIndex = 1
        Me.rotlbl.Text = "Red"
        '
        'tbrot
        '
        Me.tbrot.LargeChange = 10
        Me.tbrot.Location = New System.Drawing.Point(70, 25)
        Me.tbrot.Maximum = 100
        Me.tbrot.Minimum = -100
        Me.tbrot.Name = "tbrot"
        Me.tbrot.Size = New System.Drawing.Size(230, 45)
        Me.tbrot.TabIndex = 2
        Me.tbrot.TickFrequency = 10
        Me.tbrot.Value = 0
        '
        'gruenlbl
        '
        Me.gruenlbl.AutoSize = True
        Me.gruenlbl.Location = New System.Drawing.Point(15, 92)
        Me.gruenlbl.Name = "gruenlbl"
        Me.gruenlbl.Size = New System.Drawing.Size(31, 13)
        Me.gruenlbl.TabIndex = 3
        Me.gruenlbl.Text = "Green"
        '
        'tbgruen
        '
        Me.tbgruen.LargeChange = 10
        Me.tbgruen.Location = New System.Drawing.Point(70, 80)
        Me.tbgruen.Maximum = 100
        Me.tbgruen.Minimum = -100
        Me.tbgruen.Name = "tbgruen"
        Me.tbgruen.Size = New System.Drawing.Size(230, 45)
        Me.tbgruen.TabIndex = 4
        Me.tbgruen.TickFrequency = 10
        Me.tbgruen.Value = 0
        '
        'blaulbl
        '
        Me.blaulbl.AutoSize = True
        Me.blaulbl.Location = New System.Drawing.Point(15, 147)
        Me.blaulbl.Name = "blaulbl"
        Me.blaulbl.Size = New System.Drawing.Size(25, 13)
        Me.blaulbl.TabIndex = 5
        Me.blaulbl.Text = "Blue"
        '
        'tbblau
        '
        Me.tbblau.LargeChange = 10
        Me.tbblau.Location = New System.Drawing.Point(70, 135)
        Me.tbblau.Maximum = 100
        Me.tbblau.Minimum = -100
        Me.tbblau.Name = "tbblau"
        Me.tbblau.Size = New System.Drawing.Size(230, 45)
        Me.tbblau.TabIndex = 6
        Me.tbblau.TickFrequency = 10
        Me.tbblau.Value = 0
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(163, 216)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(79, 23)
        Me.Button1.TabIndex = 20
        Me.Button1.Text = "Restore"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'okbut
        '
        Me.okbut.Location = New System.Drawing.Point(248, 216)
        Me.okbut.Name = "okbut"
        Me.okbut.Size = New System.Drawing.Size(79, 23)
        Me.okbut.TabIndex = 18
        Me.okbut.Text = "Apply"
        Me.okbut.UseVisualStyleBackColor = True
        '
        'form_colorbalance
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(339, 251)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.okbut)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "form_colorbalance"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Color Balance"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.tbrot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbgruen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbblau, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rotlbl As System.Windows.Forms.Label
    Friend WithEvents tbrot As System.Windows.Forms.TrackBar
    Friend WithEvents gruenlbl As System.Windows.Forms.Label
    Friend WithEvents tbgruen As System.Windows.Forms.TrackBar
    Friend WithEvents blaulbl As System.Windows.Forms.Label
    Friend WithEvents tbblau As System.Windows.Forms.TrackBar
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents okbut As System.Windows.Forms.Button
End Class
