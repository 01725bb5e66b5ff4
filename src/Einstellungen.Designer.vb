<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Einstellungen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Einstellungen))
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBoxPaketWartezeit = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBoxPaketeAnzahlMails = New System.Windows.Forms.TextBox
        Me.LabelVersandPakete1 = New System.Windows.Forms.Label
        Me.CheckBoxVersandPakete = New System.Windows.Forms.CheckBox
        Me.ButtonVcard = New System.Windows.Forms.Button
        Me.TextBoxVcard = New System.Windows.Forms.TextBox
        Me.CheckBoxVcard = New System.Windows.Forms.CheckBox
        Me.RadioButtonEMailFormatText = New System.Windows.Forms.RadioButton
        Me.RadioButtonEmailFormatHTML = New System.Windows.Forms.RadioButton
        Me.RadioButtonVersandManuell = New System.Windows.Forms.RadioButton
        Me.RadioButtonVersandAutomatisch = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.ComboBox5 = New System.Windows.Forms.ComboBox
        Me.CheckBoxSignatur = New System.Windows.Forms.CheckBox
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.HtmlEditorSignatur = New HtmlEditor
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.HtmlEditorTEXT = New HtmlEditor
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Font = Nothing
        Me.Label2.Name = "Label2"
        '
        'TextBoxPaketWartezeit
        '
        Me.TextBoxPaketWartezeit.AccessibleDescription = Nothing
        Me.TextBoxPaketWartezeit.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBoxPaketWartezeit, "TextBoxPaketWartezeit")
        Me.TextBoxPaketWartezeit.BackgroundImage = Nothing
        Me.TextBoxPaketWartezeit.Font = Nothing
        Me.TextBoxPaketWartezeit.Name = "TextBoxPaketWartezeit"
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Font = Nothing
        Me.Label1.Name = "Label1"
        '
        'TextBoxPaketeAnzahlMails
        '
        Me.TextBoxPaketeAnzahlMails.AccessibleDescription = Nothing
        Me.TextBoxPaketeAnzahlMails.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBoxPaketeAnzahlMails, "TextBoxPaketeAnzahlMails")
        Me.TextBoxPaketeAnzahlMails.BackgroundImage = Nothing
        Me.TextBoxPaketeAnzahlMails.Font = Nothing
        Me.TextBoxPaketeAnzahlMails.Name = "TextBoxPaketeAnzahlMails"
        '
        'LabelVersandPakete1
        '
        Me.LabelVersandPakete1.AccessibleDescription = Nothing
        Me.LabelVersandPakete1.AccessibleName = Nothing
        resources.ApplyResources(Me.LabelVersandPakete1, "LabelVersandPakete1")
        Me.LabelVersandPakete1.Font = Nothing
        Me.LabelVersandPakete1.Name = "LabelVersandPakete1"
        '
        'CheckBoxVersandPakete
        '
        Me.CheckBoxVersandPakete.AccessibleDescription = Nothing
        Me.CheckBoxVersandPakete.AccessibleName = Nothing
        resources.ApplyResources(Me.CheckBoxVersandPakete, "CheckBoxVersandPakete")
        Me.CheckBoxVersandPakete.BackgroundImage = Nothing
        Me.CheckBoxVersandPakete.Font = Nothing
        Me.CheckBoxVersandPakete.Name = "CheckBoxVersandPakete"
        Me.CheckBoxVersandPakete.UseVisualStyleBackColor = True
        '
        'ButtonVcard
        '
        Me.ButtonVcard.AccessibleDescription = Nothing
        Me.ButtonVcard.AccessibleName = Nothing
        resources.ApplyResources(Me.ButtonVcard, "ButtonVcard")
        Me.ButtonVcard.BackgroundImage = Nothing
        Me.ButtonVcard.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.ButtonVcard.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ButtonVcard.Font = Nothing
        Me.ButtonVcard.Image = My.Resources.Resources.kontakt
        Me.ButtonVcard.Name = "ButtonVcard"
        Me.ButtonVcard.UseVisualStyleBackColor = True
        '
        'TextBoxVcard
        '
        Me.TextBoxVcard.AccessibleDescription = Nothing
        Me.TextBoxVcard.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBoxVcard, "TextBoxVcard")
        Me.TextBoxVcard.BackgroundImage = Nothing
        Me.TextBoxVcard.Font = Nothing
        Me.TextBoxVcard.Name = "TextBoxVcard"
        Me.TextBoxVcard.ReadOnly = True
        '
        'CheckBoxVcard
        '
        Me.CheckBoxVcard.AccessibleDescription = Nothing
        Me.CheckBoxVcard.AccessibleName = Nothing
        resources.ApplyResources(Me.CheckBoxVcard, "CheckBoxVcard")
        Me.CheckBoxVcard.BackgroundImage = Nothing
        Me.CheckBoxVcard.Font = Nothing
        Me.CheckBoxVcard.Name = "CheckBoxVcard"
        Me.CheckBoxVcard.UseVisualStyleBackColor = True
        '
        'RadioButtonEMailFormatText
        '
        Me.RadioButtonEMailFormatText.AccessibleDescription = Nothing
        Me.RadioButtonEMailFormatText.AccessibleName = Nothing
        resources.ApplyResources(Me.RadioButtonEMailFormatText, "RadioButtonEMailFormatText")
        Me.RadioButtonEMailFormatText.BackgroundImage = Nothing
        Me.RadioButtonEMailFormatText.Font = Nothing
        Me.RadioButtonEMailFormatText.Name = "RadioButtonEMailFormatText"
        Me.RadioButtonEMailFormatText.TabStop = True
        Me.RadioButtonEMailFormatText.UseVisualStyleBackColor = True
        '
        'RadioButtonEmailFormatHTML
        '
        Me.RadioButtonEmailFormatHTML.AccessibleDescription = Nothing
        Me.RadioButtonEmailFormatHTML.AccessibleName = Nothing
        resources.ApplyResources(Me.RadioButtonEmailFormatHTML, "RadioButtonEmailFormatHTML")
        Me.RadioButtonEmailFormatHTML.BackgroundImage = Nothing
        Me.RadioButtonEmailFormatHTML.Font = Nothing
        Me.RadioButtonEmailFormatHTML.Name = "RadioButtonEmailFormatHTML"
        Me.RadioButtonEmailFormatHTML.TabStop = True
        Me.RadioButtonEmailFormatHTML.UseVisualStyleBackColor = True
        '
        'RadioButtonVersandManuell
        '
        Me.RadioButtonVersandManuell.AccessibleDescription = Nothing
        Me.RadioButtonVersandManuell.AccessibleName = Nothing
        resources.ApplyResources(Me.RadioButtonVersandManuell, "RadioButtonVersandManuell")
        Me.RadioButtonVersandManuell.BackgroundImage = Nothing
        Me.RadioButtonVersandManuell.Font = Nothing
        Me.RadioButtonVersandManuell.Name = "RadioButtonVersandManuell"
        Me.RadioButtonVersandManuell.UseVisualStyleBackColor = True
        '
        'RadioButtonVersandAutomatisch
        '
        Me.RadioButtonVersandAutomatisch.AccessibleDescription = Nothing
        Me.RadioButtonVersandAutomatisch.AccessibleName = Nothing
        resources.ApplyResources(Me.RadioButtonVersandAutomatisch, "RadioButtonVersandAutomatisch")
        Me.RadioButtonVersandAutomatisch.BackgroundImage = Nothing
        Me.RadioButtonVersandAutomatisch.Checked = True
        Me.RadioButtonVersandAutomatisch.Font = Nothing
        Me.RadioButtonVersandAutomatisch.Name = "RadioButtonVersandAutomatisch"
        Me.RadioButtonVersandAutomatisch.TabStop = True
        Me.RadioButtonVersandAutomatisch.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = Nothing
        Me.Label3.AccessibleName = Nothing
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Font = Nothing
        Me.Label3.Name = "Label3"
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = Nothing
        Me.Label4.AccessibleName = Nothing
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Font = Nothing
        Me.Label4.Name = "Label4"
        '
        'CheckBox1
        '
        Me.CheckBox1.AccessibleDescription = Nothing
        Me.CheckBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.CheckBox1, "CheckBox1")
        Me.CheckBox1.BackgroundImage = Nothing
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Font = Nothing
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Tag = "1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AccessibleDescription = Nothing
        Me.CheckBox2.AccessibleName = Nothing
        resources.ApplyResources(Me.CheckBox2, "CheckBox2")
        Me.CheckBox2.BackgroundImage = Nothing
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Font = Nothing
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Tag = "2"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AccessibleDescription = Nothing
        Me.CheckBox3.AccessibleName = Nothing
        resources.ApplyResources(Me.CheckBox3, "CheckBox3")
        Me.CheckBox3.BackgroundImage = Nothing
        Me.CheckBox3.Font = Nothing
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Tag = "3"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AccessibleDescription = Nothing
        Me.CheckBox4.AccessibleName = Nothing
        resources.ApplyResources(Me.CheckBox4, "CheckBox4")
        Me.CheckBox4.BackgroundImage = Nothing
        Me.CheckBox4.Font = Nothing
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Tag = "4"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AccessibleDescription = Nothing
        Me.CheckBox5.AccessibleName = Nothing
        resources.ApplyResources(Me.CheckBox5, "CheckBox5")
        Me.CheckBox5.BackgroundImage = Nothing
        Me.CheckBox5.Font = Nothing
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Tag = "5"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.AccessibleDescription = Nothing
        Me.ComboBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBox1, "ComboBox1")
        Me.ComboBox1.BackgroundImage = Nothing
        Me.ComboBox1.Font = Nothing
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Sorted = True
        Me.ComboBox1.Tag = "1"
        '
        'ComboBox2
        '
        Me.ComboBox2.AccessibleDescription = Nothing
        Me.ComboBox2.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBox2, "ComboBox2")
        Me.ComboBox2.BackgroundImage = Nothing
        Me.ComboBox2.Font = Nothing
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Sorted = True
        Me.ComboBox2.Tag = "2"
        '
        'ComboBox3
        '
        Me.ComboBox3.AccessibleDescription = Nothing
        Me.ComboBox3.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBox3, "ComboBox3")
        Me.ComboBox3.BackgroundImage = Nothing
        Me.ComboBox3.Font = Nothing
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Sorted = True
        Me.ComboBox3.Tag = "3"
        '
        'ComboBox4
        '
        Me.ComboBox4.AccessibleDescription = Nothing
        Me.ComboBox4.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBox4, "ComboBox4")
        Me.ComboBox4.BackgroundImage = Nothing
        Me.ComboBox4.Font = Nothing
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Sorted = True
        Me.ComboBox4.Tag = "4"
        '
        'ComboBox5
        '
        Me.ComboBox5.AccessibleDescription = Nothing
        Me.ComboBox5.AccessibleName = Nothing
        resources.ApplyResources(Me.ComboBox5, "ComboBox5")
        Me.ComboBox5.BackgroundImage = Nothing
        Me.ComboBox5.Font = Nothing
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Sorted = True
        Me.ComboBox5.Tag = "5"
        '
        'CheckBoxSignatur
        '
        Me.CheckBoxSignatur.AccessibleDescription = Nothing
        Me.CheckBoxSignatur.AccessibleName = Nothing
        resources.ApplyResources(Me.CheckBoxSignatur, "CheckBoxSignatur")
        Me.CheckBoxSignatur.BackgroundImage = Nothing
        Me.CheckBoxSignatur.Font = Nothing
        Me.CheckBoxSignatur.Name = "CheckBoxSignatur"
        Me.CheckBoxSignatur.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        resources.ApplyResources(Me.OpenFileDialog1, "OpenFileDialog1")
        '
        'Panel1
        '
        Me.Panel1.AccessibleDescription = Nothing
        Me.Panel1.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.BackgroundImage = Nothing
        Me.Panel1.Controls.Add(Me.RadioButtonEMailFormatText)
        Me.Panel1.Controls.Add(Me.RadioButtonEmailFormatHTML)
        Me.Panel1.Font = Nothing
        Me.Panel1.Name = "Panel1"
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = Nothing
        Me.GroupBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.BackgroundImage = Nothing
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.CheckBox2)
        Me.GroupBox1.Controls.Add(Me.CheckBox3)
        Me.GroupBox1.Controls.Add(Me.CheckBox4)
        Me.GroupBox1.Controls.Add(Me.ComboBox5)
        Me.GroupBox1.Controls.Add(Me.CheckBox5)
        Me.GroupBox1.Controls.Add(Me.ComboBox4)
        Me.GroupBox1.Controls.Add(Me.ComboBox2)
        Me.GroupBox1.Controls.Add(Me.ComboBox3)
        Me.GroupBox1.Font = Nothing
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Button1
        '
        Me.Button1.AccessibleDescription = Nothing
        Me.Button1.AccessibleName = Nothing
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.BackgroundImage = Nothing
        Me.Button1.Font = Nothing
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.AccessibleDescription = Nothing
        Me.TabControl1.AccessibleName = Nothing
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.BackgroundImage = Nothing
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Font = Nothing
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.AccessibleDescription = Nothing
        Me.TabPage1.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.BackgroundImage = Nothing
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.RadioButtonVersandAutomatisch)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.RadioButtonVersandManuell)
        Me.TabPage1.Controls.Add(Me.TextBoxPaketWartezeit)
        Me.TabPage1.Controls.Add(Me.TextBoxVcard)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.CheckBoxVcard)
        Me.TabPage1.Controls.Add(Me.TextBoxPaketeAnzahlMails)
        Me.TabPage1.Controls.Add(Me.LabelVersandPakete1)
        Me.TabPage1.Controls.Add(Me.ButtonVcard)
        Me.TabPage1.Controls.Add(Me.CheckBoxVersandPakete)
        Me.TabPage1.Font = Nothing
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.AccessibleDescription = Nothing
        Me.TabPage2.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.BackgroundImage = Nothing
        Me.TabPage2.Controls.Add(Me.TabControl2)
        Me.TabPage2.Controls.Add(Me.CheckBoxSignatur)
        Me.TabPage2.Font = Nothing
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabControl2
        '
        Me.TabControl2.AccessibleDescription = Nothing
        Me.TabControl2.AccessibleName = Nothing
        resources.ApplyResources(Me.TabControl2, "TabControl2")
        Me.TabControl2.BackgroundImage = Nothing
        Me.TabControl2.Controls.Add(Me.TabPage3)
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Font = Nothing
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.AccessibleDescription = Nothing
        Me.TabPage3.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.BackgroundImage = Nothing
        Me.TabPage3.Controls.Add(Me.HtmlEditorSignatur)
        Me.TabPage3.Font = Nothing
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'HtmlEditorSignatur
        '
        Me.HtmlEditorSignatur.AccessibleDescription = Nothing
        Me.HtmlEditorSignatur.AccessibleName = Nothing
        resources.ApplyResources(Me.HtmlEditorSignatur, "HtmlEditorSignatur")
        Me.HtmlEditorSignatur.Anzeige = HtmlEditor.Ansicht.html
        Me.HtmlEditorSignatur.BackgroundImage = Nothing
        Me.HtmlEditorSignatur.Felder = New String() {"Vorname", "Nachname", "Firma", "Anschrift", "Email"}
        Me.HtmlEditorSignatur.Font = Nothing
        Me.HtmlEditorSignatur.Name = "HtmlEditorSignatur"
        '
        'TabPage4
        '
        Me.TabPage4.AccessibleDescription = Nothing
        Me.TabPage4.AccessibleName = Nothing
        resources.ApplyResources(Me.TabPage4, "TabPage4")
        Me.TabPage4.BackgroundImage = Nothing
        Me.TabPage4.Controls.Add(Me.HtmlEditorTEXT)
        Me.TabPage4.Font = Nothing
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'HtmlEditorTEXT
        '
        Me.HtmlEditorTEXT.AccessibleDescription = Nothing
        Me.HtmlEditorTEXT.AccessibleName = Nothing
        resources.ApplyResources(Me.HtmlEditorTEXT, "HtmlEditorTEXT")
        Me.HtmlEditorTEXT.Anzeige = HtmlEditor.Ansicht.text
        Me.HtmlEditorTEXT.BackgroundImage = Nothing
        Me.HtmlEditorTEXT.Felder = New String() {"Vorname", "Nachname", "Firma", "Anschrift", "Email"}
        Me.HtmlEditorTEXT.Font = Nothing
        Me.HtmlEditorTEXT.Name = "HtmlEditorTEXT"
        '
        'Einstellungen
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Button1)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = Nothing
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Einstellungen"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPaketWartezeit As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPaketeAnzahlMails As System.Windows.Forms.TextBox
    Friend WithEvents LabelVersandPakete1 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxVersandPakete As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonVcard As System.Windows.Forms.Button
    Friend WithEvents TextBoxVcard As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxVcard As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButtonEMailFormatText As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonEmailFormatHTML As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonVersandManuell As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonVersandAutomatisch As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBoxSignatur As System.Windows.Forms.CheckBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents HtmlEditorSignatur As HtmlEditor
    Friend WithEvents HtmlEditorTEXT As HtmlEditor
End Class
