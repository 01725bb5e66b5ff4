<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Wizard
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
        Me.Navigation1 = New Navigation
        Me.PanelEmpfaenger = New System.Windows.Forms.Panel
        Me.LabelEmpfaenger = New System.Windows.Forms.Label
        Me.ListViewEmpfaenger = New System.Windows.Forms.ListView
        Me.ButtonEinstellungen = New System.Windows.Forms.Button
        Me.PanelNachricht = New System.Windows.Forms.Panel
        Me.LabelBetreff = New System.Windows.Forms.Label
        Me.TextBoxBetreff = New System.Windows.Forms.TextBox
        Me.HtmlEditorNachricht = New HtmlEditor
        Me.PanelVorschau = New System.Windows.Forms.Panel
        Me.LabelVorschauEmpfaenger = New System.Windows.Forms.Label
        Me.ComboBoxVorschau = New System.Windows.Forms.ComboBox
        Me.LabelVorschauAdresse = New System.Windows.Forms.Label
        Me.TextBoxVorschauAdresse = New System.Windows.Forms.TextBox
        Me.TextBoxVorschau = New System.Windows.Forms.TextBox
        Me.PanelVersand = New System.Windows.Forms.Panel
        Me.LabelZusammenfassung = New System.Windows.Forms.Label
        Me.ProgressBarVersand = New System.Windows.Forms.ProgressBar
        Me.PanelEmpfaenger.SuspendLayout()
        Me.PanelNachricht.SuspendLayout()
        Me.PanelVorschau.SuspendLayout()
        Me.PanelVersand.SuspendLayout()
        Me.SuspendLayout()
        '
        'Navigation1
        '
        Me.Navigation1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Navigation1.Name = "Navigation1"
        Me.Navigation1.TabIndex = 4
        '
        'PanelEmpfaenger
        '
        Me.PanelEmpfaenger.Controls.Add(Me.LabelEmpfaenger)
        Me.PanelEmpfaenger.Controls.Add(Me.ListViewEmpfaenger)
        Me.PanelEmpfaenger.Controls.Add(Me.ButtonEinstellungen)
        Me.PanelEmpfaenger.Location = New System.Drawing.Point(0, 0)
        Me.PanelEmpfaenger.Name = "PanelEmpfaenger"
        Me.PanelEmpfaenger.Size = New System.Drawing.Size(640, 436)
        Me.PanelEmpfaenger.TabIndex = 0
        '
        'LabelEmpfaenger
        '
        Me.LabelEmpfaenger.Location = New System.Drawing.Point(12, 12)
        Me.LabelEmpfaenger.Name = "LabelEmpfaenger"
        Me.LabelEmpfaenger.Size = New System.Drawing.Size(616, 20)
        Me.LabelEmpfaenger.TabIndex = 0
        Me.LabelEmpfaenger.Text = "Wählen Sie die Empfänger der Serienmail aus:"
        '
        'ListViewEmpfaenger
        '
        Me.ListViewEmpfaenger.CheckBoxes = True
        Me.ListViewEmpfaenger.FullRowSelect = True
        Me.ListViewEmpfaenger.Location = New System.Drawing.Point(12, 36)
        Me.ListViewEmpfaenger.Name = "ListViewEmpfaenger"
        Me.ListViewEmpfaenger.Size = New System.Drawing.Size(616, 356)
        Me.ListViewEmpfaenger.TabIndex = 1
        Me.ListViewEmpfaenger.View = System.Windows.Forms.View.Details
        '
        'ButtonEinstellungen
        '
        Me.ButtonEinstellungen.Location = New System.Drawing.Point(508, 400)
        Me.ButtonEinstellungen.Name = "ButtonEinstellungen"
        Me.ButtonEinstellungen.Size = New System.Drawing.Size(120, 25)
        Me.ButtonEinstellungen.TabIndex = 2
        Me.ButtonEinstellungen.Text = "Einstellungen..."
        Me.ButtonEinstellungen.UseVisualStyleBackColor = True
        '
        'PanelNachricht
        '
        Me.PanelNachricht.Controls.Add(Me.LabelBetreff)
        Me.PanelNachricht.Controls.Add(Me.TextBoxBetreff)
        Me.PanelNachricht.Controls.Add(Me.HtmlEditorNachricht)
        Me.PanelNachricht.Location = New System.Drawing.Point(0, 0)
        Me.PanelNachricht.Name = "PanelNachricht"
        Me.PanelNachricht.Size = New System.Drawing.Size(640, 436)
        Me.PanelNachricht.TabIndex = 1
        '
        'LabelBetreff
        '
        Me.LabelBetreff.Location = New System.Drawing.Point(12, 15)
        Me.LabelBetreff.Name = "LabelBetreff"
        Me.LabelBetreff.Size = New System.Drawing.Size(60, 20)
        Me.LabelBetreff.TabIndex = 0
        Me.LabelBetreff.Text = "Betreff:"
        '
        'TextBoxBetreff
        '
        Me.TextBoxBetreff.Location = New System.Drawing.Point(76, 12)
        Me.TextBoxBetreff.Name = "TextBoxBetreff"
        Me.TextBoxBetreff.Size = New System.Drawing.Size(552, 20)
        Me.TextBoxBetreff.TabIndex = 1
        '
        'HtmlEditorNachricht
        '
        Me.HtmlEditorNachricht.Location = New System.Drawing.Point(12, 40)
        Me.HtmlEditorNachricht.Name = "HtmlEditorNachricht"
        Me.HtmlEditorNachricht.Size = New System.Drawing.Size(616, 390)
        Me.HtmlEditorNachricht.TabIndex = 2
        '
        'PanelVorschau
        '
        Me.PanelVorschau.Controls.Add(Me.LabelVorschauEmpfaenger)
        Me.PanelVorschau.Controls.Add(Me.ComboBoxVorschau)
        Me.PanelVorschau.Controls.Add(Me.LabelVorschauAdresse)
        Me.PanelVorschau.Controls.Add(Me.TextBoxVorschauAdresse)
        Me.PanelVorschau.Controls.Add(Me.TextBoxVorschau)
        Me.PanelVorschau.Location = New System.Drawing.Point(0, 0)
        Me.PanelVorschau.Name = "PanelVorschau"
        Me.PanelVorschau.Size = New System.Drawing.Size(640, 436)
        Me.PanelVorschau.TabIndex = 2
        '
        'LabelVorschauEmpfaenger
        '
        Me.LabelVorschauEmpfaenger.Location = New System.Drawing.Point(12, 15)
        Me.LabelVorschauEmpfaenger.Name = "LabelVorschauEmpfaenger"
        Me.LabelVorschauEmpfaenger.Size = New System.Drawing.Size(80, 20)
        Me.LabelVorschauEmpfaenger.TabIndex = 0
        Me.LabelVorschauEmpfaenger.Text = "Empfänger:"
        '
        'ComboBoxVorschau
        '
        Me.ComboBoxVorschau.DisplayMember = "Text"
        Me.ComboBoxVorschau.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxVorschau.Location = New System.Drawing.Point(96, 12)
        Me.ComboBoxVorschau.Name = "ComboBoxVorschau"
        Me.ComboBoxVorschau.Size = New System.Drawing.Size(532, 21)
        Me.ComboBoxVorschau.TabIndex = 1
        '
        'LabelVorschauAdresse
        '
        Me.LabelVorschauAdresse.Location = New System.Drawing.Point(12, 43)
        Me.LabelVorschauAdresse.Name = "LabelVorschauAdresse"
        Me.LabelVorschauAdresse.Size = New System.Drawing.Size(80, 20)
        Me.LabelVorschauAdresse.TabIndex = 2
        Me.LabelVorschauAdresse.Text = "An:"
        '
        'TextBoxVorschauAdresse
        '
        Me.TextBoxVorschauAdresse.Location = New System.Drawing.Point(96, 40)
        Me.TextBoxVorschauAdresse.Name = "TextBoxVorschauAdresse"
        Me.TextBoxVorschauAdresse.ReadOnly = True
        Me.TextBoxVorschauAdresse.Size = New System.Drawing.Size(532, 20)
        Me.TextBoxVorschauAdresse.TabIndex = 3
        '
        'TextBoxVorschau
        '
        Me.TextBoxVorschau.Location = New System.Drawing.Point(12, 68)
        Me.TextBoxVorschau.Multiline = True
        Me.TextBoxVorschau.Name = "TextBoxVorschau"
        Me.TextBoxVorschau.ReadOnly = True
        Me.TextBoxVorschau.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBoxVorschau.Size = New System.Drawing.Size(616, 360)
        Me.TextBoxVorschau.TabIndex = 4
        '
        'PanelVersand
        '
        Me.PanelVersand.Controls.Add(Me.LabelZusammenfassung)
        Me.PanelVersand.Controls.Add(Me.ProgressBarVersand)
        Me.PanelVersand.Location = New System.Drawing.Point(0, 0)
        Me.PanelVersand.Name = "PanelVersand"
        Me.PanelVersand.Size = New System.Drawing.Size(640, 436)
        Me.PanelVersand.TabIndex = 3
        '
        'LabelZusammenfassung
        '
        Me.LabelZusammenfassung.Location = New System.Drawing.Point(12, 12)
        Me.LabelZusammenfassung.Name = "LabelZusammenfassung"
        Me.LabelZusammenfassung.Size = New System.Drawing.Size(616, 120)
        Me.LabelZusammenfassung.TabIndex = 0
        '
        'ProgressBarVersand
        '
        Me.ProgressBarVersand.Location = New System.Drawing.Point(12, 140)
        Me.ProgressBarVersand.Name = "ProgressBarVersand"
        Me.ProgressBarVersand.Size = New System.Drawing.Size(616, 23)
        Me.ProgressBarVersand.TabIndex = 1
        '
        'Wizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 480)
        Me.Controls.Add(Me.PanelEmpfaenger)
        Me.Controls.Add(Me.PanelNachricht)
        Me.Controls.Add(Me.PanelVorschau)
        Me.Controls.Add(Me.PanelVersand)
        Me.Controls.Add(Me.Navigation1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "Wizard"
        Me.Text = "Serienmail-Assistent"
        Me.PanelEmpfaenger.ResumeLayout(False)
        Me.PanelNachricht.ResumeLayout(False)
        Me.PanelNachricht.PerformLayout()
        Me.PanelVorschau.ResumeLayout(False)
        Me.PanelVorschau.PerformLayout()
        Me.PanelVersand.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Navigation1 As Navigation
    Friend WithEvents PanelEmpfaenger As System.Windows.Forms.Panel
    Friend WithEvents LabelEmpfaenger As System.Windows.Forms.Label
    Friend WithEvents ListViewEmpfaenger As System.Windows.Forms.ListView
    Friend WithEvents ButtonEinstellungen As System.Windows.Forms.Button
    Friend WithEvents PanelNachricht As System.Windows.Forms.Panel
    Friend WithEvents LabelBetreff As System.Windows.Forms.Label
    Friend WithEvents TextBoxBetreff As System.Windows.Forms.TextBox
    Friend WithEvents HtmlEditorNachricht As HtmlEditor
    Friend WithEvents PanelVorschau As System.Windows.Forms.Panel
    Friend WithEvents LabelVorschauEmpfaenger As System.Windows.Forms.Label
    Friend WithEvents ComboBoxVorschau As System.Windows.Forms.ComboBox
    Friend WithEvents LabelVorschauAdresse As System.Windows.Forms.Label
    Friend WithEvents TextBoxVorschauAdresse As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxVorschau As System.Windows.Forms.TextBox
    Friend WithEvents PanelVersand As System.Windows.Forms.Panel
    Friend WithEvents LabelZusammenfassung As System.Windows.Forms.Label
    Friend WithEvents ProgressBarVersand As System.Windows.Forms.ProgressBar

End Class
