Imports Microsoft.Office.Interop.Outlook
Imports SerienmailAssistent

Public Class DialogeTests

    ''' <summary>
    ''' Default is the one shared settings instance, so values set in one test are still in place
    ''' for every later test in the same run.
    ''' </summary>
    Private ReadOnly Einstellung As Global.SerienmailAssistent.My.MySettings = Global.SerienmailAssistent.My.MySettings.Default

    <Fact>
    Public Sub EinstellungenZeigenUndSpeichernDieWerte()
        Dim Outlook = NeuesOutlook()
        ' These values are set before the dialog is created, so the checks after Show test what
        ' the dialog loads from the settings.
        Einstellung.VersandPaketeAnzMails = 20
        Einstellung.TextSignatur = "Gruß [Vorname]"
        Dim Dialog As New Einstellungen With {.objOutlook = Outlook}
        Dialog.Show()
        Assert.True(Dialog.RadioButtonVersandAutomatisch.Checked)
        Assert.True(Dialog.RadioButtonEMailFormatText.Checked)
        Assert.Equal("20", Dialog.TextBoxPaketeAnzahlMails.Text)
        ' The count box starts read-only because batch sending is off in the settings. After the
        ' box is checked and saved, it becomes editable.
        Assert.True(Dialog.TextBoxPaketeAnzahlMails.ReadOnly)
        ' 51 is the number of properties that the Outlook stub's ContactItem declares besides
        ' EntryID.
        Assert.Equal(51, Dialog.ComboBox1.Items.Count)
        Assert.Equal("Nachname", Dialog.ComboBox1.Text)
        Assert.False(Dialog.ComboBox3.Enabled)
        Assert.Equal("Gruß [Vorname]", Dialog.HtmlEditorTEXT.Body)

        Dialog.CheckBoxVersandPakete.Checked = True
        Dialog.TextBoxPaketeAnzahlMails.Text = "7"
        Dialog.CheckBox3.Checked = True
        Dialog.ComboBox3.SelectedItem = "Ort"
        Dialog.RadioButtonVersandManuell.Checked = True
        Dialog.HtmlEditorTEXT.TextBox1.Text = "Viele Grüße"
        ' The assertions after this click read Einstellung directly, so they prove that the dialog
        ' wrote its controls back to the settings.
        Dialog.Button1.PerformClick()

        Assert.True(Einstellung.VersandPaketeAuswahl)
        Assert.False(Dialog.TextBoxPaketeAnzahlMails.ReadOnly)
        Assert.Equal(7L, Einstellung.VersandPaketeAnzMails)
        Assert.True(Einstellung.KontakteSpalte3Auswahl)
        Assert.True(Dialog.ComboBox3.Enabled)
        Assert.Equal("Ort", Einstellung.KontakteSpalte3)
        Assert.False(Einstellung.VersandAutomatisch)
        Assert.Equal("Viele Grüße", Einstellung.TextSignatur)
    End Sub

    <Fact>
    Public Sub TextansichtFuegtFeldAmCursorEin()
        Dim Editor As New HtmlEditor With {.Anzeige = HtmlEditor.Ansicht.text, .Felder = {"Vorname", "Nachname"}}
        ' The expected order is alphabetical, not the order in which the names were given to
        ' Felder.
        Assert.Equal({"Nachname", "Vorname"}, Editor.ToolStripComboBoxTextOutlook.Items.Cast(Of String))
        Editor.TextBox1.Text = "Hallo, wie geht's?"
        ' Position 5 lies between "Hallo" and the comma. The expected text shows " [Vorname]"
        ' inserted there, so the field is inserted at the cursor with a space in front.
        Editor.TextBox1.SelectionStart = 5
        Editor.ToolStripComboBoxTextOutlook.SelectedItem = "Vorname"
        Assert.Equal("Hallo [Vorname], wie geht's?", Editor.Body)
    End Sub

    <Fact>
    Public Sub VisitenkarteWirdImDialogGewaehlt()
        Dim Outlook = NeuesOutlook()
        Dim Jonas As ContactItem = KontaktNr(Outlook, 1)
        Dim Dialog As New Einstellungen With {.objOutlook = Outlook}
        Dialog.Show()
        ImDialog(Of Vcard)(AddressOf Dialog.ButtonVcard.PerformClick, Sub(Wahl)
                                                                            Wahl.ListBoxKontakte.SelectedIndex = 1
                                                                            Wahl.ButtonOK.PerformClick()
                                                                        End Sub)
        ' The OK handler of Vcard copied the selected name and EntryID, and the settings dialog
        ' stored both.
        Assert.Equal("Jonas Keller", Dialog.TextBoxVcard.Text)
        Assert.Equal("Jonas Keller", Einstellung.Vcard)
        Assert.Equal(Jonas.EntryID, Einstellung.VcardID)

        ' With no contact chosen, or after Abbrechen, the stored card stays.
        ImDialog(Of Vcard)(AddressOf Dialog.ButtonVcard.PerformClick, Sub(Wahl) Wahl.ButtonOK.PerformClick())
        ImDialog(Of Vcard)(AddressOf Dialog.ButtonVcard.PerformClick, Sub(Wahl)
                                                                            ' A selection followed by Abbrechen must change
                                                                            ' nothing, because only the OK handler of Vcard
                                                                            ' reads the selected index.
                                                                            Wahl.ListBoxKontakte.SelectedIndex = 0
                                                                            Wahl.ButtonAbbrechen.PerformClick()
                                                                        End Sub)
        Assert.Equal("Jonas Keller", Einstellung.Vcard)
        Assert.Equal(Jonas.EntryID, Einstellung.VcardID)
    End Sub

    <Fact>
    Public Sub SchriftDialogMeldetOKNurNachOK()
        Dim Dialog As New SchriftDialog
        Dialog.Show()
        ' The six entries are the resource strings SchriftDialogGröße1 to SchriftDialogGröße6 that
        ' the constructor adds.
        Assert.Equal(6, Dialog.ListBox1.Items.Count)
        Dialog.ButtonOK.PerformClick()
        Assert.Equal("OK", Dialog.Tag.ToString)
        Dim Abgebrochen As New SchriftDialog
        Abgebrochen.Show()
        ' Closing without the OK button leaves Tag as it was, because only ButtonOK_Click sets it
        ' to "OK".
        Abgebrochen.Close()
        Assert.NotEqual("OK", Abgebrochen.Tag.ToString)
    End Sub

    <Fact>
    Public Sub TextDateiWirdGanzGelesen()
        ' GetTempFileName already creates the file, so WriteAllText overwrites an empty file. The
        ' CRLF and the umlaut must come back unchanged from ReadAllText.
        Dim Datei As String = IO.Path.GetTempFileName
        IO.File.WriteAllText(Datei, "Sehr geehrte [Anrede] [Nachname]," & vbCrLf & "Grüße")
        Assert.Equal("Sehr geehrte [Anrede] [Nachname]," & vbCrLf & "Grüße", TextDateiEinlesen(Datei))
        IO.File.Delete(Datei)
    End Sub

End Class
