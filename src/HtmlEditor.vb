' A Windows Forms user control for editing a mail body, either as HTML in a WebBrowser switched to
' edit mode or as plain text in a TextBox, with one panel visible according to Anzeige. Toolbar
' buttons send formatting commands to the browser document through ExecCommand. Field names
' assigned through Felder fill two combo boxes, and choosing one inserts the name in square
' brackets into the matching editor. Body reads only the active editor, while Add loads the same
' string into both editors.
Imports System.Resources
Public Class HtmlEditor
    Inherits System.Windows.Forms.UserControl
    Private mfelder() As String
    Public Enum Ansicht
        html = 1
        text = 2
    End Enum
    ''' <summary>
    ''' Defaults to the HTML view, so the constructor's call to AnzeigeWechsel shows the HTML panel
    ''' first.
    ''' </summary>
    Private mAnzeige As Ansicht = Ansicht.html
    Private rm As ResourceManager
    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Used only by the font dialog handler, which compares the selected list entry against
        ' these localized size strings; IgnoreCase makes the resource-name lookup
        ' case-insensitive.
        rm = New ResourceManager("SerienmailAssistent.Resource", System.Reflection.Assembly.GetExecutingAssembly)
        rm.IgnoreCase = True

        ' Fügen Sie die Initialisierung nach dem Aufruf InitializeComponent hinzu.
        WebBrowser1.DocumentText = ""
        ' Assigning DocumentText loads asynchronously, so Document may still be Nothing here; the
        ' null-conditional then skips the call instead of throwing.
        WebBrowser1.Document?.ExecCommand("EditMode", False, Nothing)
        AnzeigeWechsel()
    End Sub
    Public Property Felder() As String()
        Get
            Return mfelder
        End Get
        Set(ByVal Value() As String)
            mfelder = Value
            ' Both combo boxes are rebuilt on every assignment, so they always mirror the latest
            ' array.
            OutlookDropDown()
        End Set
    End Property
    
    Public Property Anzeige() As Ansicht
        Get
            Return mAnzeige
        End Get
        Set(ByVal Value As Ansicht)
            mAnzeige = Value
            AnzeigeWechsel()
        End Set
    End Property
    ''' <summary>
    ''' Edits made in the hidden view are not merged; switching Anzeige changes which editor's
    ''' content is returned.
    ''' </summary>
    Public ReadOnly Property Body() As String
        Get
            If mAnzeige = Ansicht.html Then
                Return WebBrowser1.DocumentText
            Else
                Return TextBox1.Text
            End If
        End Get
    End Property
    ''' <summary>
    ''' Both editors receive the same string, so the text view shows raw markup if HTML is passed.
    ''' </summary>
    Public Sub Add(ByVal strText As String)
        WebBrowser1.Document?.OpenNew(False)
        WebBrowser1.DocumentText = strText
        TextBox1.Text = strText
    End Sub
    
    ''' <summary>
    ''' Values outside the two enum members match no case and leave panel visibility unchanged.
    ''' </summary>
    Private Sub AnzeigeWechsel()
        Select Case mAnzeige
            Case Ansicht.html
                PanelHtml.Visible = True
                PanelText.Visible = False
            Case Ansicht.text
                PanelText.Visible = True
                PanelHtml.Visible = False
        End Select
    End Sub

    Private Sub OutlookDropDown()
        ToolStripComboBoxOutlook.Items.Clear()
        ToolStripComboBoxTextOutlook.Items.Clear()
        ToolStripComboBoxOutlook.Items.AddRange(mfelder)
        ToolStripComboBoxTextOutlook.Items.AddRange(mfelder)
    End Sub

    Private Sub ToolStripButtonBold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonBold.Click
        WebBrowser1.Document.ExecCommand("Bold", False, Nothing)
    End Sub

    Private Sub ToolStripButtonItalic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonItalic.Click
        WebBrowser1.Document.ExecCommand("Italic", False, Nothing)
    End Sub

    Private Sub ToolStripButtonUnderline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonUnderline.Click
        WebBrowser1.Document.ExecCommand("Underline", False, Nothing)
    End Sub

    Private Sub ToolStripButtonAlignLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonAlignLeft.Click
        WebBrowser1.Document.ExecCommand("justifyleft", False, Nothing)
    End Sub

    Private Sub ToolStripButtonAlignCenter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonAlignCenter.Click
        WebBrowser1.Document.ExecCommand("justifycenter", False, Nothing)
    End Sub

    Private Sub ToolStripButtonAlignRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonAlignRight.Click
        WebBrowser1.Document.ExecCommand("justifyright", False, Nothing)
    End Sub

    Private Sub ToolStripButtonBullist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonBullist.Click
        WebBrowser1.Document.ExecCommand("insertunorderedlist", False, Nothing)
    End Sub

    Private Sub ToolStripButtonOrdList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonOrdList.Click
        WebBrowser1.Document.ExecCommand("insertorderedlist", False, Nothing)
    End Sub

    Private Sub ToolStripButtonFontColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonFontColor.Click
        ColorDialog1.Reset()
        If ColorDialog1.ShowDialog = DialogResult.OK Then
            ' RGB packs red into the low byte, so RGB2HTML reverses the byte order to get the
            ' #RRGGBB form the browser expects.
            WebBrowser1.Document.ExecCommand("forecolor", False, RGB2HTML(RGB(ColorDialog1.Color.R, ColorDialog1.Color.G, ColorDialog1.Color.B)))
        End If
    End Sub

    Private Sub ToolStripButtonBackcolor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonBackcolor.Click
        ColorDialog1.Reset()
        If ColorDialog1.ShowDialog = DialogResult.OK Then
            WebBrowser1.Document.ExecCommand("backcolor", False, RGB2HTML(RGB(ColorDialog1.Color.R, ColorDialog1.Color.G, ColorDialog1.Color.B)))
        End If

    End Sub

    Private Sub ToolStripButtonLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonLink.Click
        ' The second argument True lets the browser show its own prompt for the link address.
        WebBrowser1.Document.ExecCommand("createlink", True, Nothing)
    End Sub

    Private Sub ToolStripButtonRule_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonRule.Click
        WebBrowser1.Document.ExecCommand("inserthorizontalrule", False, Nothing)
    End Sub

    Private Sub ToolStripComboBoxOutlook_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBoxOutlook.SelectedIndexChanged
        ' The text is inserted at the caret by going through the clipboard and a paste command;
        ' clearing afterward discards whatever the user had on the clipboard.
        My.Computer.Clipboard.SetText(" [" & ToolStripComboBoxOutlook.Text & "]")
        WebBrowser1.Document.ExecCommand("paste", False, Nothing)
        My.Computer.Clipboard.Clear()
    End Sub

    ''' <summary>
    ''' Worked example: RGB(255,128,0) is &amp;H0080FF, Hex gives "80FF", padding gives "0000080FF",
    ''' the last six are "0080FF", and swapping the outer pairs gives "#FF8000".
    ''' </summary>
    Private Function RGB2HTML(ByVal RGB As Long) As String
        Dim Output As String = "00000" & Hex(RGB)
        Output = Output.Substring(Output.Length - 6)
        Output = "#" & Mid(Output, 5, 2) & Mid(Output, 3, 2) & Mid(Output, 1, 2)
        Return Output
    End Function

    Private Sub ToolStripButtonFileOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonFileOpen.Click
        Dim strDatei As String
        OpenFileDialogHtml.Filter = "Html - Datei |*.html;*.htm"
        OpenFileDialogHtml.FileName = ""
        If OpenFileDialogHtml.ShowDialog = DialogResult.OK Then
            strDatei = TextDateiEinlesen(OpenFileDialogHtml.FileName)
            ' The current document is reset before the file's text replaces it.
            WebBrowser1.Document.OpenNew(False)
            WebBrowser1.DocumentText = strDatei
        End If
    End Sub

    Private Sub ToolStripComboBoxTextOutlook_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBoxTextOutlook.SelectedIndexChanged
        With TextBox1
            ' Replaces the selection with itself plus the bracketed field, so selected text is
            ' kept and the field follows it; with no selection it lands at the caret.
            .SelectedText = .SelectedText & " [" & ToolStripComboBoxTextOutlook.Text & "]"
        End With
    End Sub

    Private Sub ToolStripButtonTextDatei_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonTextDatei.Click
        OpenFileDialogHtml.FileName = ""
        OpenFileDialogHtml.Filter = "Text - Datei|*.txt"
        If OpenFileDialogHtml.ShowDialog = DialogResult.OK Then
            ' Only the text editor is filled; the HTML view keeps its previous content.
            TextBox1.Text = TextDateiEinlesen(OpenFileDialogHtml.FileName)

        End If
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Dim intGröße As Integer
        Dim SchriftDialog As New SchriftDialog

        SchriftDialog.ShowDialog()
        ' The dialog reports its outcome through its Tag string rather than a DialogResult, and
        ' only "OK" applies the font.
        Select Case SchriftDialog.Tag.ToString
            Case "OK"
                WebBrowser1.Document.ExecCommand("Fontname", False, SchriftDialog.Schriftarten1.Fontname)
                If SchriftDialog.ListBox1.SelectedItems.Count > 0 Then
                    Select Case SchriftDialog.ListBox1.SelectedItem.ToString
                        ' If no localized string matches the selected entry, intGröße stays 0 and
                        ' that value is still sent to Fontsize.
                        Case rm.GetString("SchriftDialogGröße1")
                            intGröße = 1
                        Case rm.GetString("SchriftDialogGröße2")
                            intGröße = 2
                        Case rm.GetString("SchriftDialogGröße3")
                            intGröße = 3
                        Case rm.GetString("SchriftDialogGröße4")
                            intGröße = 4
                        Case rm.GetString("SchriftDialogGröße5")
                            intGröße = 5
                        Case rm.GetString("SchriftDialogGröße6")
                            intGröße = 6
                    End Select
                    ' Fontsize takes the HTML size steps; this handler only produces 1 through 6.
                    WebBrowser1.Document.ExecCommand("Fontsize", False, intGröße)
                End If
        End Select
        ' A form shown with ShowDialog is not disposed on close, so it is released explicitly
        ' here.
        SchriftDialog.Dispose()


    End Sub
End Class
