Imports Microsoft.Office.Interop.Outlook
Imports SerienmailAssistent

''' <summary>
''' Opens the Wizard through WizardOeffnen and drives it with the Weiter button, changing the shared
''' settings in each test before the wizard runs. Versenden is the common path: it checks two of
''' three contacts, fills in subject and text, and goes on through the summary to finish with one
''' message box. The tests then check the list columns, the first page staying put, and the mails
''' that MailItem collected.
''' </summary>
Public Class WizardTests

    ''' <summary>
    ''' This is the same instance that NeuesOutlook resets at the start of each test, so changes
    ''' made here last only until the next test.
    ''' </summary>
    Private ReadOnly Einstellung As Global.SerienmailAssistent.My.MySettings = Global.SerienmailAssistent.My.MySettings.Default

    Private Sub Weiter(ByVal W As Wizard)
        W.Navigation1.cmdNavigationWeiter.PerformClick()
    End Sub

    ''' <summary>
    ''' Anna Berger and Maria Lorenz checked, the text "Hallo [Vorname] [Nachname]", then on to the
    ''' summary and finish.
    ''' </summary>
    Private Function Versenden(ByVal Outlook As Microsoft.Office.Interop.Outlook.Application) As Wizard
        Dim W = WizardOeffnen(Outlook)
        ' Items 0 and 2 follow the order of the contacts file, so the middle contact gets no mail.
        W.ListViewEmpfaenger.Items(0).Checked = True
        W.ListViewEmpfaenger.Items(2).Checked = True
        Weiter(W)
        W.TextBoxBetreff.Text = "Einladung"
        W.HtmlEditorNachricht.TextBox1.Text = "Hallo [Vorname] [Nachname]"
        Weiter(W)
        Weiter(W)
        ' The fourth click finishes. Exactly one message box is expected, and it is closed so that
        ' the click can return.
        Assert.Equal(1, Meldungen(Sub() Weiter(W)))
        Return W
    End Function

    <Fact>
    Public Sub InitListetKontakteMitDenGewaehltenSpalten()
        Dim Outlook = NeuesOutlook()
        Einstellung.KontakteSpalte5Auswahl = True
        Dim W = WizardOeffnen(Outlook)
        ' With the fifth-column option on, the third column shows Ort, while the first two stay
        ' Nachname and Vorname.
        Assert.Equal({"Nachname", "Vorname", "Ort"}, W.ListViewEmpfaenger.Columns.Cast(Of ColumnHeader).Select(Function(Spalte) Spalte.Text))
        Assert.Equal(3, W.ListViewEmpfaenger.Items.Count)
        Assert.Equal({"Lorenz", "Maria", "Köln"}, W.ListViewEmpfaenger.Items(2).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(Zelle) Zelle.Text))
    End Sub

    <Fact>
    Public Sub NachDenEinstellungenZeigtDieListeDieNeuenSpalten()
        Dim W = WizardOeffnen(NeuesOutlook())
        ' A timer answers the dialog while PerformClick is still running, so CheckBox3 and Button1
        ' are set inside the call that opened it.
        ImDialog(Of Einstellungen)(AddressOf W.ButtonEinstellungen.PerformClick, Sub(Dialog)
                                                                                     Dialog.CheckBox3.Checked = True
                                                                                     Dialog.Button1.PerformClick()
                                                                                 End Sub)
        Assert.Equal({"Nachname", "Vorname", "Firma"}, W.ListViewEmpfaenger.Columns.Cast(Of ColumnHeader).Select(Function(Spalte) Spalte.Text))
        Assert.Equal("Keller & Partner", W.ListViewEmpfaenger.Items(1).SubItems(2).Text)
    End Sub

    <Fact>
    Public Sub OhneKontakteOeffnetSichKeinWizard()
        Dim Datei As String = IO.Path.GetTempFileName
        IO.File.WriteAllText(Datei, "FirstName;LastName" & vbCrLf)
        ' This call is made only for its reset of forms, settings and mail lists. The Outlook it
        ' returns is not used.
        NeuesOutlook()
        Dim Leer As New Microsoft.Office.Interop.Outlook.Application(Datei)
        ' One message box appears and no Wizard is left open, so Single inside WizardOeffnen
        ' throws InvalidOperationException.
        Assert.Equal(1, Meldungen(Sub() Assert.Throws(Of InvalidOperationException)(Function() WizardOeffnen(Leer))))
        IO.File.Delete(Datei)
    End Sub

    <Fact>
    Public Sub OhneEmpfaengerBleibtDieErsteSeite()
        Dim W = WizardOeffnen(NeuesOutlook())
        ' With nothing checked, Weiter shows one message box and stays on the recipients page.
        Assert.Equal(1, Meldungen(Sub() Weiter(W)))
        Assert.True(W.PanelEmpfaenger.Visible)
        Assert.False(W.PanelNachricht.Visible)
    End Sub

    <Fact>
    Public Sub JederEmpfaengerErhaeltSeineMail()
        Dim W = Versenden(NeuesOutlook())
        Assert.Equal({"anna.berger@example.org", "maria.lorenz@example.net"}, MailItem.Gesendet.Select(Function(Mail) Mail.To))
        Assert.Equal({"Hallo Anna Berger", "Hallo Maria Lorenz"}, MailItem.Gesendet.Select(Function(Mail) Mail.Body))
        Assert.All(MailItem.Gesendet, Sub(Mail) Assert.Equal("Einladung", Mail.Subject))
        Assert.Equal("Hallo Anna Berger", W.TextBoxVorschau.Text)
        Assert.Equal("anna.berger@example.org", W.TextBoxVorschauAdresse.Text)
        Assert.Empty(MailItem.Angezeigt)
        Assert.True(W.IsDisposed)
    End Sub

    <Fact>
    Public Sub VonHandWerdenDieMailsNurAngezeigt()
        Dim Outlook = NeuesOutlook()
        Einstellung.VersandAutomatisch = False
        Versenden(Outlook)
        Assert.Empty(MailItem.Gesendet)
        ' With VersandAutomatisch off, the same mails are built but are shown instead of sent.
        Assert.Equal({"Hallo Anna Berger", "Hallo Maria Lorenz"}, MailItem.Angezeigt.Select(Function(Mail) Mail.Body))
    End Sub

    <Fact>
    Public Sub SignaturUndVisitenkarteKommenInJedeMail()
        Dim Outlook = NeuesOutlook()
        Dim Jonas As ContactItem = KontaktNr(Outlook, 1)
        Einstellung.SignaturAuswahl = True
        Einstellung.TextSignatur = "Gruß nach [Ort]"
        Einstellung.VCardAuswahl = True
        Einstellung.Vcard = Jonas.FullName
        Einstellung.VcardID = Jonas.EntryID
        Versenden(Outlook)
        ' The signature is added after a line break, and its own placeholders are filled for each
        ' recipient, so Ort differs from mail to mail.
        Assert.Equal({"Hallo Anna Berger" & vbCrLf & "Gruß nach Hamburg", "Hallo Maria Lorenz" & vbCrLf & "Gruß nach Köln"}, MailItem.Gesendet.Select(Function(Mail) Mail.Body))
        For Each Mail In MailItem.Gesendet
            Assert.Equal("Jonas Keller.vcf", IO.Path.GetFileName(Mail.Attachments.Single))
            Assert.Contains("EMAIL;TYPE=INTERNET:jonas.keller@example.org", IO.File.ReadAllLines(Mail.Attachments.Single))
        Next
    End Sub

    <Fact>
    Public Sub PaketeVonEinerMailOhnePauseSendenAlle()
        Dim Outlook = NeuesOutlook()
        Einstellung.VersandPaketeAuswahl = True
        ' Packets of one mail with no wait still send both mails, and the progress bar ends at 2,
        ' one step per mail.
        Einstellung.VersandPaketeAnzMails = 1
        Einstellung.VersandPaketeWartezeit = 0
        Dim W = Versenden(Outlook)
        Assert.Equal(2, MailItem.Gesendet.Count)
        Assert.Equal(2, W.ProgressBarVersand.Value)
    End Sub

End Class
