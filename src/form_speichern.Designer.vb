<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_speichern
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.savebut = New System.Windows.Forms.Button()
        Me.nichtbut = New System.Windows.Forms.Button()
        Me.abbrechenbut = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(300, 40)
        Me.Label1.TabIndex = 0
        '
        'savebut
        '
        Me.savebut.Location = New System.Drawing.Point(67, 65)
        Me.savebut.Name = "savebut"
        Me.savebut.Size = New System.Drawing.Size(79, 23)
        Me.savebut.TabIndex = 1
        Me.savebut.Text = "Save"
        Me.savebut.UseVisualStyleBackColor = True
        '
        'nichtbut
        '
        Me.nichtbut.Location = New System.Drawing.Point(152, 65)
        Me.nichtbut.Name = "nichtbut"
        Me.nichtbut.Size = New System.Drawing.Size(79, 23)
        Me.nichtbut.TabIndex = 2
        Me.nichtbut.Text = "Don't Save"
        Me.nichtbut.UseVisualStyleBackColor = True
        '
        'abbrechenbut
        '
        Me.abbrechenbut.Location = New System.Drawing.Point(237, 65)
        Me.abbrechenbut.Name = "abbrechenbut"
        Me.abbrechenbut.Size = New System.Drawing.Size(79, 23)
        Me.abbrechenbut.TabIndex = 3
        Me.abbrechenbut.Text = "Cancel"
        Me.abbrechenbut.UseVisualStyleBackColor = True
        '
        'form_speichern
        '
        Me.AcceptButton = Me.savebut
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.abbrechenbut
        Me.ClientSize = New System.Drawing.Size(328, 100)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.savebut)
        Me.Controls.Add(Me.nichtbut)
        Me.Controls.Add(Me.abbrechenbut)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "form_speichern"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents savebut As System.Windows.Forms.Button
    Friend WithEvents nichtbut As System.Windows.Forms.Button
    Friend WithEvents abbrechenbut As System.Windows.Forms.Button
End Class
