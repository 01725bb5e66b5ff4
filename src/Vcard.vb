#Region "Imports"

Imports Microsoft.Office.Interop.Outlook

#End Region

''' <summary>
''' Lists the contacts of Outlook's default contacts folder by full name. After OK with a contact
''' chosen, KontaktName and EntryID name that contact; otherwise KontaktName stays Nothing.
''' </summary>
Public Class Vcard

#Region "Globale Deklarationen"

    Private m_KontaktName As String
    Private m_EntryID As String
    ' EntryIDs in the order of the list, so the selected index finds the contact.
    Private EntryIDs As New List(Of String)

#End Region

#Region "Instanziierung"

    Public Sub New(ByVal objOutlook As Microsoft.Office.Interop.Outlook.Application)

        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        For Each objItem As Object In objOutlook.GetNamespace("MAPI").GetDefaultFolder(OlDefaultFolders.olFolderContacts).Items
            If TypeOf objItem Is ContactItem Then
                ListBoxKontakte.Items.Add(CType(objItem, ContactItem).FullName)
                EntryIDs.Add(CType(objItem, ContactItem).EntryID)
            End If
        Next
    End Sub

#End Region

#Region "Properties"

    Public ReadOnly Property KontaktName() As String
        Get
            Return m_KontaktName
        End Get
    End Property

    Public ReadOnly Property EntryID() As String
        Get
            Return m_EntryID
        End Get
    End Property

#End Region

#Region "Ereignisse"

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        If ListBoxKontakte.SelectedIndex >= 0 Then
            m_KontaktName = ListBoxKontakte.SelectedItem.ToString
            m_EntryID = EntryIDs(ListBoxKontakte.SelectedIndex)
        End If
        Me.Close()
    End Sub

    Private Sub ButtonAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAbbrechen.Click
        Me.Close()
    End Sub

#End Region

End Class
