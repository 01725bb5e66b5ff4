''' <summary>
''' A settings form that keeps its controls and My.Settings in step. Load copies the stored values
''' into the controls, and each change handler writes the new value straight back into My.Settings
''' while the user edits. Closing copies the two signature editors' bodies into settings and calls
''' Save, which is the only place anything is persisted. The Outlook application has to be assigned
''' through objOutlook before the form loads. Load uses it to build a throwaway contact item whose
''' field names fill the five column combo boxes and both signature editors, and the vCard picker
''' dialog also receives it.
''' </summary>
Public Class Einstellungen

#Region " Felder "

    Private m_objOutlook As Microsoft.Office.Interop.Outlook.Application

#End Region

#Region " Private Methoden "

    Private Sub CheckBoxVersandPakete_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxVersandPakete.CheckedChanged
        My.Settings.VersandPaketeAuswahl = Me.CheckBoxVersandPakete.Checked
        ' The count and wait-time boxes can be edited only while package sending is switched on;
        ' Load applies the same rule after restoring the settings.
        Me.TextBoxPaketeAnzahlMails.ReadOnly = Not Me.CheckBoxVersandPakete.Checked
        Me.TextBoxPaketWartezeit.ReadOnly = Not Me.CheckBoxVersandPakete.Checked
    End Sub

    Private Sub TextBoxPaketeAnzahlMails_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxPaketeAnzahlMails.TextChanged
        ' Text that is not numeric, such as "" or "abc", leaves the stored value unchanged. Text
        ' that is numeric goes through CLng, which rounds: "2,5" under a German culture becomes 2.
        If IsNumeric(Me.TextBoxPaketeAnzahlMails.Text) Then
            My.Settings.VersandPaketeAnzMails = CLng(Me.TextBoxPaketeAnzahlMails.Text)
        End If
    End Sub

    Private Sub TextBoxPaketWartezeit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxPaketWartezeit.TextChanged
        If IsNumeric(Me.TextBoxPaketWartezeit.Text) Then
            My.Settings.VersandPaketeWartezeit = CLng(Me.TextBoxPaketWartezeit.Text)
        End If
    End Sub

    Private Sub RadioButtonVersandAutomatisch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonVersandAutomatisch.CheckedChanged
        ' Only the automatic button is handled. CheckedChanged fires on both checking and
        ' unchecking, so choosing the manual button in the same group stores False here.
        My.Settings.VersandAutomatisch = Me.RadioButtonVersandAutomatisch.Checked
    End Sub

    Private Sub RadioButtonEmailFormatHTML_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonEmailFormatHTML.CheckedChanged
        My.Settings.MailFormatHtml = Me.RadioButtonEmailFormatHTML.Checked
    End Sub

    Private Sub CheckBoxVcard_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxVcard.CheckedChanged
        My.Settings.VCardAuswahl = Me.CheckBoxVcard.Checked
    End Sub

    Private Sub TextBoxVcard_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        My.Settings.Vcard = Me.TextBoxVcard.Text
    End Sub

    Private Sub ButtonVcard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonVcard.Click
        ' The dialog is given the caller's Outlook instance. A KontaktName of Nothing after the
        ' modal dialog closes means nothing was picked, so the stored name and EntryID stay as a
        ' pair.
        Dim Vcard As New Vcard(Me.m_objOutlook)
        Vcard.ShowDialog()
        If Not IsNothing(Vcard.KontaktName) Then
            Me.TextBoxVcard.Text = Vcard.KontaktName
            My.Settings.Vcard = Vcard.KontaktName
            My.Settings.VcardID = Vcard.EntryID
        End If
        ' A form shown with ShowDialog is not disposed on close, so it is disposed here
        ' explicitly.
        Vcard.Dispose()
        Vcard = Nothing
    End Sub

    Private Sub CheckBoxSignatur_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxSignatur.CheckedChanged
        My.Settings.SignaturAuswahl = Me.CheckBoxSignatur.Checked
    End Sub

    Private Sub Einstellungen_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' The signatures are copied only here, not on each edit. Save also persists every value
        ' the change handlers wrote earlier.
        My.Settings.HTMLSignatur = HtmlEditorSignatur.Body
        My.Settings.TextSignatur = HtmlEditorTEXT.Body
        My.Settings.Save()
    End Sub

#End Region

#Region " Öffentliche Eigenschaften "

    Friend Property objOutlook() As Microsoft.Office.Interop.Outlook.Application
        Get
            Return Me.m_objOutlook
        End Get
        Set(ByVal Value As Microsoft.Office.Interop.Outlook.Application)
            Me.m_objOutlook = Value
        End Set
    End Property

#End Region

    Private Sub Einstellungen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' These assignments raise the matching CheckedChanged and TextChanged handlers, which
            ' write the same values back into settings.
            Me.RadioButtonVersandAutomatisch.Checked = My.Settings.VersandAutomatisch
            Me.RadioButtonVersandManuell.Checked = Not My.Settings.VersandAutomatisch
            Me.RadioButtonEmailFormatHTML.Checked = My.Settings.MailFormatHtml
            Me.RadioButtonEMailFormatText.Checked = Not My.Settings.MailFormatHtml
            Me.CheckBoxVcard.Checked = My.Settings.VCardAuswahl
            Me.TextBoxVcard.Text = My.Settings.Vcard
            Me.CheckBoxVersandPakete.Checked = My.Settings.VersandPaketeAuswahl
            Me.TextBoxPaketeAnzahlMails.Text = CStr(My.Settings.VersandPaketeAnzMails)
            Me.TextBoxPaketWartezeit.Text = CStr(My.Settings.VersandPaketeWartezeit)
            Me.CheckBoxSignatur.Checked = My.Settings.SignaturAuswahl

            Me.TextBoxPaketeAnzahlMails.ReadOnly = Not Me.CheckBoxVersandPakete.Checked
            Me.TextBoxPaketWartezeit.ReadOnly = Not Me.CheckBoxVersandPakete.Checked

            ' The contact item is never saved. It exists only so Kontakt can supply its field
            ' names, and it is discarded at the end of Load.
            Dim item As Microsoft.Office.Interop.Outlook.ContactItem = CType(objOutlook.CreateItem(Microsoft.Office.Interop.Outlook.OlItemType.olContactItem), Microsoft.Office.Interop.Outlook.ContactItem)
            Dim O As OutlookSerienmail.Kontakt
            O = New OutlookSerienmail.Kontakt(item)

            Me.ComboBox1.Items.AddRange(O.Eigenschaften)
            Me.ComboBox1.Text = My.Settings.KontakteSpalte1
            ' CheckedChanged fires only when the value actually changes. Restoring True therefore
            ' flips the combo box's Enabled once, while restoring False does not touch it.
            Me.CheckBox1.Checked = My.Settings.KontakteSpalte1Auswahl

            Me.ComboBox2.Items.AddRange(O.Eigenschaften)
            Me.ComboBox2.Text = My.Settings.KontakteSpalte2
            Me.CheckBox2.Checked = My.Settings.KontakteSpalte2Auswahl

            Me.ComboBox3.Items.AddRange(O.Eigenschaften)
            Me.ComboBox3.Text = My.Settings.KontakteSpalte3
            Me.CheckBox3.Checked = My.Settings.KontakteSpalte3Auswahl

            Me.ComboBox4.Items.AddRange(O.Eigenschaften)
            Me.ComboBox4.Text = My.Settings.KontakteSpalte4
            Me.CheckBox4.Checked = My.Settings.KontakteSpalte4Auswahl

            Me.ComboBox5.Items.AddRange(O.Eigenschaften)
            Me.ComboBox5.Text = My.Settings.KontakteSpalte5
            Me.CheckBox5.Checked = My.Settings.KontakteSpalte5Auswahl

            Me.HtmlEditorSignatur.Felder = O.Eigenschaften
            Me.HtmlEditorTEXT.Felder = O.Eigenschaften

            ' An empty stored signature skips Add, so the editor keeps its default content.
            If My.Settings.TextSignatur.Length > 0 Then
                Me.HtmlEditorTEXT.Add(My.Settings.TextSignatur)
            End If
            If My.Settings.HTMLSignatur.Length > 0 Then
                Me.HtmlEditorSignatur.Add(My.Settings.HTMLSignatur)
            End If

            ' olDiscard closes the item without saving, so no contact is left behind in Outlook.
            item.Close(Microsoft.Office.Interop.Outlook.OlInspectorClose.olDiscard)
            item = Nothing
            O = Nothing
        Catch ex As Exception
            ' Any failure, for example objOutlook not being set, shows only the message. Controls
            ' that come after the failing step stay unfilled.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged, CheckBox2.CheckedChanged, CheckBox3.CheckedChanged, CheckBox4.CheckedChanged, CheckBox5.CheckedChanged
        Dim CB As CheckBox = CType(sender, CheckBox)
        ' The Tag must hold the column number. A Tag of 3 finds "ComboBox3" among GroupBox1's
        ' controls and writes the key "KontakteSpalte3Auswahl". If the combo box is not found,
        ' nothing is written.
        Dim CBO As ComboBox = CType(Me.GroupBox1.Controls("ComboBox" & CStr(CB.Tag)), ComboBox)
        If CBO IsNot Nothing Then
            ' Enabled is flipped rather than copied from Checked, so it stays in step only as long
            ' as every event is a real toggle.
            CBO.Enabled = Not CBO.Enabled
            My.Settings("KontakteSpalte" & CStr(CB.Tag) & "Auswahl") = CB.Checked
        End If
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged, ComboBox2.SelectedIndexChanged, ComboBox3.SelectedIndexChanged, ComboBox4.SelectedIndexChanged, ComboBox5.SelectedIndexChanged
        Dim CBO As ComboBox = CType(sender, ComboBox)
        If CBO IsNot Nothing Then
            ' This uses the same Tag scheme as the check boxes: a combo box tagged 2 stores its
            ' text under "KontakteSpalte2".
            My.Settings("KontakteSpalte" & CStr(CBO.Tag)) = CBO.Text
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Closing raises FormClosing, which is where the signatures and all settings are saved.
        Me.Close()
    End Sub
End Class
