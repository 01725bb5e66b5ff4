#Region "Imports"

Imports Microsoft.Office.Interop.Outlook
Imports SerienmailAssistent.OutlookSerienmail

#End Region

''' <summary>
''' Serial mail wizard: choose the recipients, write the message, preview it for each recipient and
''' send one personalised copy to each. Connect sets objOutlook and shows the wizard only when Init
''' returns True.
''' </summary>
Public Class Wizard

#Region "Globale Deklarationen"

    Private m_objOutlook As Microsoft.Office.Interop.Outlook.Application
    Private m_objAddInstance As Object

#End Region

#Region "Properties"

    Friend Property objOutlook() As Microsoft.Office.Interop.Outlook.Application
        Get
            Return Me.m_objOutlook
        End Get
        Set(ByVal Value As Microsoft.Office.Interop.Outlook.Application)
            Me.m_objOutlook = Value
        End Set
    End Property

    Friend Property objAddInstance() As Object
        Get
            Return Me.m_objAddInstance
        End Get
        Set(ByVal Value As Object)
            Me.m_objAddInstance = Value
        End Set
    End Property

#End Region

#Region "Instanziierung"

    ''' <summary>
    ''' Loads the recipients and sets up the navigation. Returns False after a message when the
    ''' contacts folder holds no contact or loading fails.
    ''' </summary>
    Public Function Init() As Boolean
        Try
            If Not KontakteLaden() Then
                MsgBox("Der Kontakteordner enthält keine Kontakte.")
                Return False
            End If

            ' As in Einstellungen, a new contact item that is never saved gives the field names.
            Dim item As ContactItem = CType(objOutlook.CreateItem(OlItemType.olContactItem), ContactItem)
            Me.HtmlEditorNachricht.Felder = New Kontakt(item).Eigenschaften
            item.Close(OlInspectorClose.olDiscard)

            Me.Navigation1.PanelHinzufuegen(Me.PanelEmpfaenger)
            Me.Navigation1.PanelHinzufuegen(Me.PanelNachricht)
            Me.Navigation1.PanelHinzufuegen(Me.PanelVorschau)
            Me.Navigation1.PanelHinzufuegen(Me.PanelVersand)
            Me.Navigation1.ErsteSeite()
            Me.Navigation1.WeiterLocked = False
            Return True
        Catch ex As System.Exception
            MsgBox(ex.Message & "Funktion:" & ex.TargetSite.ToString)
            Return False
        End Try
    End Function

#End Region

#Region "Sonstige Prozeduren und Funktionen"

    ''' <summary>
    ''' Lists every contact with one column for each field chosen in the settings. Each row keeps
    ''' the contact's EntryID in Tag. Returns False when there is no contact.
    ''' </summary>
    Private Function KontakteLaden() As Boolean
        Dim Spalten As New List(Of String)
        Me.ListViewEmpfaenger.Clear()
        For i As Integer = 1 To 5
            If My.Settings("KontakteSpalte" & i & "Auswahl") Then
                Spalten.Add(My.Settings("KontakteSpalte" & i))
                Me.ListViewEmpfaenger.Columns.Add(My.Settings("KontakteSpalte" & i), 120)
            End If
        Next
        For Each objItem As Object In objOutlook.GetNamespace("MAPI").GetDefaultFolder(OlDefaultFolders.olFolderContacts).Items
            If TypeOf objItem Is ContactItem Then
                Dim Contact As New Kontakt(objItem)
                Dim Eintrag As New ListViewItem(Spalten.ConvertAll(Function(Feld) Contact(Feld)).ToArray)
                Eintrag.Tag = objItem.EntryID
                Me.ListViewEmpfaenger.Items.Add(Eintrag)
            End If
        Next
        Return Me.ListViewEmpfaenger.Items.Count > 0
    End Function

    ''' <summary>
    ''' Fills OutlookVersenden's shared template: the body with the signature, the placeholders in
    ''' both, and a new mail with the subject and, when chosen, the vCard attached.
    ''' </summary>
    Private Sub VorlageErstellen()
        Dim strBody As String = Me.HtmlEditorNachricht.Body
        If My.Settings.SignaturAuswahl Then
            strBody &= vbCrLf & If(My.Settings.MailFormatHtml, My.Settings.HTMLSignatur, My.Settings.TextSignatur)
        End If
        OutlookVersenden.objOutlook = objOutlook
        OutlookVersenden.Html = My.Settings.MailFormatHtml
        OutlookVersenden.strBody = strBody
        OutlookVersenden.FelderErsetzenErmitteln()
        OutlookVersenden.Mail = CType(objOutlook.CreateItem(OlItemType.olMailItem), MailItem)
        OutlookVersenden.Mail.Subject = Me.TextBoxBetreff.Text
        If My.Settings.VCardAuswahl AndAlso My.Settings.VcardID.Length > 0 Then
            Dim objVcard As ContactItem = CType(objOutlook.GetNamespace("MAPI").GetItemFromID(My.Settings.VcardID), ContactItem)
            Dim strDatei As String = IO.Path.Combine(IO.Path.GetTempPath, My.Settings.Vcard & ".vcf")
            objVcard.SaveAs(strDatei, OlSaveAsType.olVCard)
            OutlookVersenden.Mail.Attachments.Add(strDatei)
        End If
    End Sub

    Private Sub VorschauFuellen()
        Me.ComboBoxVorschau.Items.Clear()
        For Each Eintrag As ListViewItem In Me.ListViewEmpfaenger.CheckedItems
            Me.ComboBoxVorschau.Items.Add(Eintrag)
        Next
        Me.ComboBoxVorschau.SelectedIndex = 0
    End Sub

    Private Sub ZusammenfassungAnzeigen()
        Dim strText As String = Me.ListViewEmpfaenger.CheckedItems.Count & " Empfänger erhalten je eine persönliche E-Mail." & vbCrLf
        If My.Settings.VersandAutomatisch Then
            strText &= "Die E-Mails werden sofort versendet."
        Else
            strText &= "Die E-Mails werden angezeigt und von Hand versendet."
        End If
        If My.Settings.VersandPaketeAuswahl Then
            strText &= vbCrLf & "Versand in Paketen zu " & My.Settings.VersandPaketeAnzMails & " E-Mails mit " & My.Settings.VersandPaketeWartezeit & " Sekunden Pause dazwischen."
        End If
        Me.LabelZusammenfassung.Text = strText & vbCrLf & vbCrLf & "Mit Fertigstellen beginnt der Versand."
        Me.ProgressBarVersand.Maximum = Me.ListViewEmpfaenger.CheckedItems.Count
        Me.ProgressBarVersand.Value = 0
    End Sub

    ''' <summary>
    ''' Waits the given seconds while the window keeps painting.
    ''' </summary>
    Private Sub Warten(ByVal lngSekunden As Long)
        Dim Ende As Date = Now.AddSeconds(lngSekunden)
        Do While Now < Ende
            System.Windows.Forms.Application.DoEvents()
            Threading.Thread.Sleep(100)
        Loop
    End Sub

#End Region

#Region "Ereignisse"

    Private Sub Navigation1_Panelwechsel(ByVal PosId As Integer, ByRef cancel As Boolean, ByVal richtung As Navigation.NavigationRichtung) Handles Navigation1.Panelwechsel
        If richtung <> Navigation.NavigationRichtung.vor Then
            Exit Sub
        End If
        Try
            Select Case PosId
                Case 1
                    If Me.ListViewEmpfaenger.CheckedItems.Count = 0 Then
                        MsgBox("Bitte wählen Sie mindestens einen Empfänger aus.")
                        cancel = True
                    Else
                        Me.HtmlEditorNachricht.Anzeige = If(My.Settings.MailFormatHtml, HtmlEditor.Ansicht.html, HtmlEditor.Ansicht.text)
                    End If
                Case 2
                    VorlageErstellen()
                    VorschauFuellen()
                Case 3
                    ZusammenfassungAnzeigen()
            End Select
        Catch ex As System.Exception
            MsgBox(ex.Message & "Funktion:" & ex.TargetSite.ToString)
            cancel = True
        End Try
    End Sub

    ''' <summary>
    ''' Sends or shows one mail per checked recipient. OutlookVersenden.Close is not called, since
    ''' it drops the shared field list that a later run of the wizard needs.
    ''' </summary>
    Private Sub Navigation1_Fertigstellen() Handles Navigation1.Fertigstellen
        Dim intAnzahl As Integer = 0
        Try
            For Each Eintrag As ListViewItem In Me.ListViewEmpfaenger.CheckedItems
                ' After every full batch, while more mails remain, the pause of the settings.
                If My.Settings.VersandPaketeAuswahl AndAlso intAnzahl > 0 AndAlso intAnzahl Mod My.Settings.VersandPaketeAnzMails = 0 Then
                    Warten(My.Settings.VersandPaketeWartezeit)
                End If
                Dim objVersenden As New OutlookVersenden(Eintrag.Tag)
                If My.Settings.VersandAutomatisch Then
                    objVersenden.SendMail()
                Else
                    objVersenden.ShowMail()
                End If
                intAnzahl += 1
                Me.ProgressBarVersand.Value = intAnzahl
            Next
            MsgBox(intAnzahl & " E-Mails wurden erstellt.")
        Catch ex As System.Exception
            MsgBox(ex.Message & "Funktion:" & ex.TargetSite.ToString)
        End Try
        Me.Close()
    End Sub

    Private Sub Navigation1_Beenden() Handles Navigation1.Beenden
        Me.Close()
    End Sub

    Private Sub ComboBoxVorschau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxVorschau.SelectedIndexChanged
        If Me.ComboBoxVorschau.SelectedItem Is Nothing Then
            Exit Sub
        End If
        Dim objVersenden As New OutlookVersenden(Me.ComboBoxVorschau.SelectedItem.Tag)
        Me.TextBoxVorschauAdresse.Text = objVersenden.GetMail
        Me.TextBoxVorschau.Text = objVersenden.GetBody
    End Sub

    Private Sub ButtonEinstellungen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEinstellungen.Click
        Dim frmEinstellungen As New Einstellungen
        frmEinstellungen.objOutlook = objOutlook
        frmEinstellungen.ShowDialog()
        frmEinstellungen.Dispose()
        ' Loaded again so that changed columns show.
        KontakteLaden()
    End Sub

#End Region

End Class
