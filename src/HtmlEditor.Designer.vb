<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HtmlEditor
    Inherits System.Windows.Forms.UserControl

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
        Me.PanelHtml = New System.Windows.Forms.Panel
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.ToolStripHtml = New System.Windows.Forms.ToolStrip
        Me.ToolStripButtonFileOpen = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonBold = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonItalic = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonUnderline = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonAlignLeft = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonAlignCenter = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonAlignRight = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonBullist = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonOrdList = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonFontColor = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonBackcolor = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonLink = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonRule = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripComboBoxOutlook = New System.Windows.Forms.ToolStripComboBox
        Me.PanelText = New System.Windows.Forms.Panel
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButtonTextDatei = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripComboBoxTextOutlook = New System.Windows.Forms.ToolStripComboBox
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.OpenFileDialogHtml = New System.Windows.Forms.OpenFileDialog
        Me.PanelHtml.SuspendLayout()
        Me.ToolStripHtml.SuspendLayout()
        Me.PanelText.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelHtml
        '
        Me.PanelHtml.Controls.Add(Me.WebBrowser1)
        Me.PanelHtml.Controls.Add(Me.ToolStripHtml)
        Me.PanelHtml.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelHtml.Location = New System.Drawing.Point(0, 0)
        Me.PanelHtml.Name = "PanelHtml"
        Me.PanelHtml.Size = New System.Drawing.Size(696, 435)
        Me.PanelHtml.TabIndex = 3
        '
        'WebBrowser1
        '
        Me.WebBrowser1.AllowWebBrowserDrop = False
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.IsWebBrowserContextMenuEnabled = False
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 29)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(696, 406)
        Me.WebBrowser1.TabIndex = 2
        '
        'ToolStripHtml
        '
        Me.ToolStripHtml.ImageScalingSize = New System.Drawing.Size(23, 22)
        Me.ToolStripHtml.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonFileOpen, Me.ToolStripSeparator7, Me.ToolStripButtonBold, Me.ToolStripButtonItalic, Me.ToolStripButtonUnderline, Me.ToolStripSeparator1, Me.ToolStripButtonAlignLeft, Me.ToolStripButtonAlignCenter, Me.ToolStripButtonAlignRight, Me.ToolStripSeparator2, Me.ToolStripButtonBullist, Me.ToolStripButtonOrdList, Me.ToolStripSeparator3, Me.ToolStripButton1, Me.ToolStripButtonFontColor, Me.ToolStripButtonBackcolor, Me.ToolStripSeparator4, Me.ToolStripButtonLink, Me.ToolStripSeparator5, Me.ToolStripButtonRule, Me.ToolStripSeparator6, Me.ToolStripComboBoxOutlook})
        Me.ToolStripHtml.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripHtml.Name = "ToolStripHtml"
        Me.ToolStripHtml.Size = New System.Drawing.Size(696, 29)
        Me.ToolStripHtml.TabIndex = 0
        Me.ToolStripHtml.Text = "ToolStrip1"
        '
        'ToolStripButtonFileOpen
        '
        Me.ToolStripButtonFileOpen.AutoToolTip = False
        Me.ToolStripButtonFileOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonFileOpen.Image = My.Resources.Resources.ordner_datei
        Me.ToolStripButtonFileOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonFileOpen.Name = "ToolStripButtonFileOpen"
        Me.ToolStripButtonFileOpen.Size = New System.Drawing.Size(27, 26)
        Me.ToolStripButtonFileOpen.Text = "Datei öffnen"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 29)
        '
        'ToolStripButtonBold
        '
        Me.ToolStripButtonBold.AutoToolTip = False
        Me.ToolStripButtonBold.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonBold.Image = My.Resources.Resources.bold
        Me.ToolStripButtonBold.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonBold.Name = "ToolStripButtonBold"
        Me.ToolStripButtonBold.Size = New System.Drawing.Size(27, 26)
        Me.ToolStripButtonBold.Text = "ToolStripButtonBold"
        '
        'ToolStripButtonItalic
        '
        Me.ToolStripButtonItalic.AutoToolTip = False
        Me.ToolStripButtonItalic.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonItalic.Image = My.Resources.Resources.italic
        Me.ToolStripButtonItalic.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonItalic.Name = "ToolStripButtonItalic"
        Me.ToolStripButtonItalic.Size = New System.Drawing.Size(27, 26)
        Me.ToolStripButtonItalic.Text = "ToolStripButtonItalic"
        '
        'ToolStripButtonUnderline
        '
        Me.ToolStripButtonUnderline.AutoToolTip = False
        Me.ToolStripButtonUnderline.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonUnderline.Image = My.Resources.Resources.underline
        Me.ToolStripButtonUnderline.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonUnderline.Name = "ToolStripButtonUnderline"
        Me.ToolStripButtonUnderline.Size = New System.Drawing.Size(27, 26)
        Me.ToolStripButtonUnderline.Text = "ToolStripButton3"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 29)
        '
        'ToolStripButtonAlignLeft
        '
        Me.ToolStripButtonAlignLeft.AutoToolTip = False
        Me.ToolStripButtonAlignLeft.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonAlignLeft.Image = My.Resources.Resources.left
        Me.ToolStripButtonAlignLeft.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonAlignLeft.Name = "ToolStripButtonAlignLeft"
        Me.ToolStripButtonAlignLeft.Size = New System.Drawing.Size(27, 26)
        Me.ToolStripButtonAlignLeft.Text = "ToolStripButton4"
        '
        'ToolStripButtonAlignCenter
        '
        Me.ToolStripButtonAlignCenter.AutoToolTip = False
        Me.ToolStripButtonAlignCenter.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonAlignCenter.Image = My.Resources.Resources.center
        Me.ToolStripButtonAlignCenter.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonAlignCenter.Name = "ToolStripButtonAlignCenter"
        Me.ToolStripButtonAlignCenter.Size = New System.Drawing.Size(27, 26)
        Me.ToolStripButtonAlignCenter.Text = "ToolStripButton5"
        '
        'ToolStripButtonAlignRight
        '
        Me.ToolStripButtonAlignRight.AutoToolTip = False
        Me.ToolStripButtonAlignRight.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonAlignRight.Image = My.Resources.Resources.right
        Me.ToolStripButtonAlignRight.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonAlignRight.Name = "ToolStripButtonAlignRight"
        Me.ToolStripButtonAlignRight.Size = New System.Drawing.Size(27, 26)
        Me.ToolStripButtonAlignRight.Text = "ToolStripButton6"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 29)
        '
        'ToolStripButtonBullist
        '
        Me.ToolStripButtonBullist.AutoToolTip = False
        Me.ToolStripButtonBullist.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonBullist.Image = My.Resources.Resources.bullist
        Me.ToolStripButtonBullist.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonBullist.Name = "ToolStripButtonBullist"
        Me.ToolStripButtonBullist.Size = New System.Drawing.Size(27, 26)
        Me.ToolStripButtonBullist.Text = "ToolStripButton7"
        '
        'ToolStripButtonOrdList
        '
        Me.ToolStripButtonOrdList.AutoToolTip = False
        Me.ToolStripButtonOrdList.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonOrdList.Image = My.Resources.Resources.ordlist
        Me.ToolStripButtonOrdList.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonOrdList.Name = "ToolStripButtonOrdList"
        Me.ToolStripButtonOrdList.Size = New System.Drawing.Size(27, 26)
        Me.ToolStripButtonOrdList.Text = "ToolStripButton1"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 29)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.AutoToolTip = False
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = My.Resources.Resources.font
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(27, 26)
        Me.ToolStripButton1.Text = "ToolStripButton1"
        '
        'ToolStripButtonFontColor
        '
        Me.ToolStripButtonFontColor.AutoToolTip = False
        Me.ToolStripButtonFontColor.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonFontColor.Image = My.Resources.Resources.forecol
        Me.ToolStripButtonFontColor.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonFontColor.Name = "ToolStripButtonFontColor"
        Me.ToolStripButtonFontColor.Size = New System.Drawing.Size(27, 26)
        Me.ToolStripButtonFontColor.Text = "ToolStripButton2"
        '
        'ToolStripButtonBackcolor
        '
        Me.ToolStripButtonBackcolor.AutoToolTip = False
        Me.ToolStripButtonBackcolor.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonBackcolor.Image = My.Resources.Resources.bgcol
        Me.ToolStripButtonBackcolor.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonBackcolor.Name = "ToolStripButtonBackcolor"
        Me.ToolStripButtonBackcolor.Size = New System.Drawing.Size(27, 26)
        Me.ToolStripButtonBackcolor.Text = "ToolStripButton8"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 29)
        '
        'ToolStripButtonLink
        '
        Me.ToolStripButtonLink.AutoToolTip = False
        Me.ToolStripButtonLink.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonLink.Image = My.Resources.Resources.link
        Me.ToolStripButtonLink.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonLink.Name = "ToolStripButtonLink"
        Me.ToolStripButtonLink.Size = New System.Drawing.Size(27, 26)
        Me.ToolStripButtonLink.Text = "ToolStripButton9"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 29)
        '
        'ToolStripButtonRule
        '
        Me.ToolStripButtonRule.AutoToolTip = False
        Me.ToolStripButtonRule.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonRule.Image = My.Resources.Resources.rule
        Me.ToolStripButtonRule.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonRule.Name = "ToolStripButtonRule"
        Me.ToolStripButtonRule.Size = New System.Drawing.Size(27, 26)
        Me.ToolStripButtonRule.Text = "ToolStripButton10"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 29)
        '
        'ToolStripComboBoxOutlook
        '
        Me.ToolStripComboBoxOutlook.Items.AddRange(New Object() {"", "Anrede", "Firma", "Nachname", "Vorname"})
        Me.ToolStripComboBoxOutlook.Name = "ToolStripComboBoxOutlook"
        Me.ToolStripComboBoxOutlook.Size = New System.Drawing.Size(121, 29)
        Me.ToolStripComboBoxOutlook.Sorted = True
        '
        'PanelText
        '
        Me.PanelText.Controls.Add(Me.TextBox1)
        Me.PanelText.Controls.Add(Me.ToolStrip1)
        Me.PanelText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelText.Location = New System.Drawing.Point(0, 0)
        Me.PanelText.Name = "PanelText"
        Me.PanelText.Size = New System.Drawing.Size(696, 435)
        Me.PanelText.TabIndex = 3
        '
        'TextBox1
        '
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox1.Location = New System.Drawing.Point(0, 29)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(696, 406)
        Me.TextBox1.TabIndex = 0
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(23, 22)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonTextDatei, Me.ToolStripSeparator8, Me.ToolStripComboBoxTextOutlook})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(696, 29)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStripText"
        '
        'ToolStripButtonTextDatei
        '
        Me.ToolStripButtonTextDatei.AutoToolTip = False
        Me.ToolStripButtonTextDatei.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonTextDatei.Image = My.Resources.Resources.ordner_datei
        Me.ToolStripButtonTextDatei.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonTextDatei.Name = "ToolStripButtonTextDatei"
        Me.ToolStripButtonTextDatei.Size = New System.Drawing.Size(27, 26)
        Me.ToolStripButtonTextDatei.Text = "ToolStripButton1"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 29)
        '
        'ToolStripComboBoxTextOutlook
        '
        Me.ToolStripComboBoxTextOutlook.Name = "ToolStripComboBoxTextOutlook"
        Me.ToolStripComboBoxTextOutlook.Size = New System.Drawing.Size(121, 29)
        Me.ToolStripComboBoxTextOutlook.Sorted = True
        '
        'FontDialog1
        '
        Me.FontDialog1.ShowEffects = False
        '
        'OpenFileDialogHtml
        '
        Me.OpenFileDialogHtml.FileName = "Html "
        Me.OpenFileDialogHtml.Filter = "Html-Dateien|*.html;*.htm"
        '
        'HtmlEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelText)
        Me.Controls.Add(Me.PanelHtml)
        Me.Name = "HtmlEditor"
        Me.Size = New System.Drawing.Size(696, 435)
        Me.PanelHtml.ResumeLayout(False)
        Me.PanelHtml.PerformLayout()
        Me.ToolStripHtml.ResumeLayout(False)
        Me.ToolStripHtml.PerformLayout()
        Me.PanelText.ResumeLayout(False)
        Me.PanelText.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelHtml As System.Windows.Forms.Panel
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents ToolStripHtml As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButtonBold As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonItalic As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonUnderline As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonAlignLeft As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonAlignCenter As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonAlignRight As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonBullist As System.Windows.Forms.ToolStripButton
    Friend WithEvents PanelText As System.Windows.Forms.Panel
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripComboBoxTextOutlook As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripButtonOrdList As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonFontColor As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonBackcolor As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonLink As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonRule As System.Windows.Forms.ToolStripButton
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripComboBoxOutlook As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripButtonFileOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents OpenFileDialogHtml As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonTextDatei As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton

End Class
