<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Vcard
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LabelKontakte = New System.Windows.Forms.Label
        Me.ListBoxKontakte = New System.Windows.Forms.ListBox
        Me.ButtonOK = New System.Windows.Forms.Button
        Me.ButtonAbbrechen = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'LabelKontakte
        '
        Me.LabelKontakte.Location = New System.Drawing.Point(12, 9)
        Me.LabelKontakte.Name = "LabelKontakte"
        Me.LabelKontakte.Size = New System.Drawing.Size(300, 20)
        Me.LabelKontakte.TabIndex = 0
        Me.LabelKontakte.Text = "Kontakt für die Visitenkarte:"
        '
        'ListBoxKontakte
        '
        Me.ListBoxKontakte.FormattingEnabled = True
        Me.ListBoxKontakte.Location = New System.Drawing.Point(12, 32)
        Me.ListBoxKontakte.Name = "ListBoxKontakte"
        Me.ListBoxKontakte.Size = New System.Drawing.Size(300, 225)
        Me.ListBoxKontakte.TabIndex = 1
        '
        'ButtonOK
        '
        Me.ButtonOK.Location = New System.Drawing.Point(156, 266)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(75, 23)
        Me.ButtonOK.TabIndex = 2
        Me.ButtonOK.Text = "OK"
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'ButtonAbbrechen
        '
        Me.ButtonAbbrechen.Location = New System.Drawing.Point(237, 266)
        Me.ButtonAbbrechen.Name = "ButtonAbbrechen"
        Me.ButtonAbbrechen.Size = New System.Drawing.Size(75, 23)
        Me.ButtonAbbrechen.TabIndex = 3
        Me.ButtonAbbrechen.Text = "Abbrechen"
        Me.ButtonAbbrechen.UseVisualStyleBackColor = True
        '
        'Vcard
        '
        Me.AcceptButton = Me.ButtonOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonAbbrechen
        Me.ClientSize = New System.Drawing.Size(324, 301)
        Me.Controls.Add(Me.ButtonAbbrechen)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.ListBoxKontakte)
        Me.Controls.Add(Me.LabelKontakte)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Vcard"
        Me.ShowInTaskbar = False
        Me.Text = "Visitenkarte wählen"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelKontakte As System.Windows.Forms.Label
    Friend WithEvents ListBoxKontakte As System.Windows.Forms.ListBox
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ButtonAbbrechen As System.Windows.Forms.Button

End Class
