' Stand-in for the Outlook type library (Microsoft.Office.Interop.Outlook), written from what the
' add-in calls. The contacts come from a semicolon-separated file whose header row names the
' ContactItem properties; sent and displayed mails are kept in lists.

Namespace Microsoft.Office.Interop.Outlook

    Public Enum OlItemType
        olMailItem = 0
        olContactItem = 2
    End Enum

    Public Enum OlDefaultFolders
        olFolderContacts = 10
    End Enum

    Public Enum OlInspectorClose
        olDiscard = 1
    End Enum

    Public Enum OlSaveAsType
        olVCard = 6
    End Enum

    Public Class Application
        Private ReadOnly Kontakte As New MAPIFolder

        Public ReadOnly Property Explorers As New Explorers

        ''' <summary>
        ''' Reads the contacts file; each contact gets its own EntryID.
        ''' </summary>
        Public Sub New(ByVal Kontaktdatei As String)
            Dim Zeilen() As String = IO.File.ReadAllLines(Kontaktdatei)
            Dim Spalten() As String = Zeilen(0).Split(";"c)
            For i As Integer = 1 To Zeilen.Length - 1
                If Zeilen(i).Trim.Length = 0 Then Continue For
                Dim Werte() As String = Zeilen(i).Split(";"c)
                Dim Kontakt As New ContactItem With {.EntryID = Guid.NewGuid.ToString("N").ToUpper}
                For j As Integer = 0 To Math.Min(Spalten.Length, Werte.Length) - 1
                    If Werte(j).Length > 0 Then CallByName(Kontakt, Spalten(j), CallType.Let, Werte(j))
                Next
                Kontakte.Items.Add(Kontakt)
            Next
            Explorers.Add(New Explorer)
        End Sub

        Public ReadOnly Property ActiveExplorer As Explorer
            Get
                Return Explorers(Explorers.Count - 1)
            End Get
        End Property

        Public Function CreateItem(ByVal ItemType As OlItemType) As Object
            If ItemType = OlItemType.olContactItem Then Return New ContactItem
            Return New MailItem
        End Function

        ''' <summary>
        ''' Type is ignored here, and each call wraps the same contacts folder. Outlook accepts only
        ''' "MAPI".
        ''' </summary>
        Public Function GetNamespace(ByVal Type As String) As [NameSpace]
            Return New [NameSpace](Kontakte)
        End Function
    End Class

    Public Class Explorers
        Inherits List(Of Explorer)
    End Class

    ''' <summary>
    ''' The main window; Fenster is the form that the command bars are put on.
    ''' </summary>
    Public Class Explorer
        Public ReadOnly Property Fenster As New Form With {.Text = "Outlook", .Width = 800, .Height = 500}
        Public ReadOnly Property CommandBars As Microsoft.Office.Core.CommandBars

        Public Sub New()
            CommandBars = New Microsoft.Office.Core.CommandBars(Fenster)
        End Sub
    End Class

    Public Class [NameSpace]
        Private ReadOnly Kontakte As MAPIFolder

        Friend Sub New(ByVal Kontakte As MAPIFolder)
            Me.Kontakte = Kontakte
        End Sub

        ''' <summary>
        ''' Only the contacts are searched here, and a miss throws ArgumentException. Outlook looks
        ''' the ID up in the whole store and raises a COM error when it is not found.
        ''' </summary>
        Public Function GetItemFromID(ByVal EntryIDItem As String) As Object
            For Each Kontakt As ContactItem In Kontakte.Items
                If Kontakt.EntryID = EntryIDItem Then Return Kontakt
            Next
            Throw New ArgumentException("Kein Element mit der EntryID " & EntryIDItem)
        End Function

        ''' <summary>
        ''' FolderType is ignored in this stub, which always returns the contacts folder. Outlook
        ''' returns the default folder of the type asked for.
        ''' </summary>
        Public Function GetDefaultFolder(ByVal FolderType As OlDefaultFolders) As MAPIFolder
            Return Kontakte
        End Function
    End Class

    Public Class MAPIFolder
        Public ReadOnly Property Items As New Items
    End Class

    Public Class Items
        Inherits List(Of Object)
    End Class

    Public Class ContactItem
        Public Property EntryID As String = ""
        Public Property Birthday As Date
        Public Property Business2TelephoneNumber As String = ""
        Public Property BusinessAddress As String = ""
        Public Property BusinessAddressCity As String = ""
        Public Property BusinessAddressCountry As String = ""
        Public Property BusinessAddressPostalCode As String = ""
        Public Property BusinessAddressPostOfficeBox As String = ""
        Public Property BusinessAddressState As String = ""
        Public Property BusinessAddressStreet As String = ""
        Public Property BusinessFaxNumber As String = ""
        Public Property BusinessHomePage As String = ""
        Public Property BusinessTelephoneNumber As String = ""
        Public Property CompanyAndFullName As String = ""
        Public Property CompanyLastFirstSpaceOnly As String = ""
        Public Property CompanyMainTelephoneNumber As String = ""
        Public Property CompanyName As String = ""
        Public Property CustomerID As String = ""
        Public Property Department As String = ""
        Public Property Email1Address As String = ""
        Public Property FirstName As String = ""
        Public Property FullName As String = ""
        Public Property FullNameAndCompany As String = ""
        Public Property Home2TelephoneNumber As String = ""
        Public Property HomeAddress As String = ""
        Public Property HomeAddressCity As String = ""
        Public Property HomeAddressCountry As String = ""
        Public Property HomeAddressPostalCode As String = ""
        Public Property HomeAddressPostOfficeBox As String = ""
        Public Property HomeAddressState As String = ""
        Public Property HomeAddressStreet As String = ""
        Public Property HomeFaxNumber As String = ""
        Public Property HomeTelephoneNumber As String = ""
        Public Property JobTitle As String = ""
        Public Property LastFirstSpaceOnly As String = ""
        Public Property LastFirstSpaceOnlyCompany As String = ""
        Public Property LastName As String = ""
        Public Property LastNameAndFirstName As String = ""
        Public Property MailingAddress As String = ""
        Public Property MailingAddressCity As String = ""
        Public Property MailingAddressCountry As String = ""
        Public Property MailingAddressPostalCode As String = ""
        Public Property MailingAddressPostOfficeBox As String = ""
        Public Property MailingAddressState As String = ""
        Public Property MailingAddressStreet As String = ""
        Public Property MobileTelephoneNumber As String = ""
        Public Property OfficeLocation As String = ""
        Public Property OrganizationalIDNumber As String = ""
        Public Property PrimaryTelephoneNumber As String = ""
        Public Property Profession As String = ""
        Public Property Suffix As String = ""
        Public Property Title As String = ""

        ''' <summary>
        ''' Nothing is saved here, so closing has nothing to keep or discard.
        ''' </summary>
        Public Sub Close(ByVal SaveMode As OlInspectorClose)
        End Sub

        ''' <summary>
        ''' Writes the contact as a vCard file.
        ''' </summary>
        Public Sub SaveAs(ByVal Path As String, ByVal Type As OlSaveAsType)
            IO.File.WriteAllLines(Path, New String() {"BEGIN:VCARD", "VERSION:3.0",
                "N:" & LastName & ";" & FirstName & ";;" & Title & ";" & Suffix,
                "FN:" & FullName,
                "ORG:" & CompanyName & ";" & Department,
                "TITLE:" & JobTitle,
                "TEL;TYPE=WORK,VOICE:" & BusinessTelephoneNumber,
                "TEL;TYPE=CELL:" & MobileTelephoneNumber,
                "ADR;TYPE=WORK:;;" & BusinessAddressStreet & ";" & BusinessAddressCity & ";" & BusinessAddressState & ";" & BusinessAddressPostalCode & ";" & BusinessAddressCountry,
                "EMAIL;TYPE=INTERNET:" & Email1Address,
                "END:VCARD"})
        End Sub
    End Class

    Public Class Attachments
        Inherits List(Of String)
    End Class

    Public Class MailItem
        ''' <summary>
        ''' Every mail that Send sent and every mail that Display showed, in order.
        ''' </summary>
        Public Shared ReadOnly Gesendet As New List(Of MailItem)
        Public Shared ReadOnly Angezeigt As New List(Of MailItem)

        Public Property Subject As String = ""
        Public Property [To] As String = ""
        Public Property Body As String = ""
        Public Property HTMLBody As String = ""
        Public ReadOnly Property Attachments As New Attachments

        ''' <summary>
        ''' The copy leaves To empty in this stub, unlike Outlook, whose Copy duplicates the item
        ''' together with its recipients.
        ''' </summary>
        Public Function Copy() As Object
            Dim Kopie As New MailItem With {.Subject = Subject, .Body = Body, .HTMLBody = HTMLBody}
            Kopie.Attachments.AddRange(Attachments)
            Return Kopie
        End Function

        ''' <summary>
        ''' Nothing is sent here. The mail is written to the console and recorded in Gesendet, so
        ''' tests can inspect it.
        ''' </summary>
        Public Sub Send()
            Console.WriteLine(Inhalt() & vbCrLf)
            Gesendet.Add(Me)
        End Sub

        Public Sub Display()
            Dim Fenster As New Form With {.Text = Subject, .Width = 600, .Height = 400}
            Fenster.Controls.Add(New TextBox With {.Multiline = True, .ReadOnly = True, .Dock = DockStyle.Fill, .ScrollBars = ScrollBars.Both, .Text = Inhalt()})
            Fenster.Show()
            Angezeigt.Add(Me)
        End Sub

        Private Function Inhalt() As String
            Return "An: " & [To] & vbCrLf & "Betreff: " & Subject & vbCrLf & "Anlagen: " & String.Join(", ", Attachments) & vbCrLf & vbCrLf & If(HTMLBody.Length > 0, HTMLBody, Body)
        End Function
    End Class

End Namespace
