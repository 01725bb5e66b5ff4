' Performs a mail merge over Outlook contacts. Shared fields hold the Outlook application, a
' template MailItem, the template body text, the HTML flag and the bracketed field names found in
' the body. FelderErsetzenErmitteln scans strBody once to collect those names. Each instance then
' wraps one contact looked up by entry ID, replaces every [name] with that contact's value, copies
' the template, addresses the copy to the contact's email, and sends or displays it. objOutlook
' must be set before construction, and strBody before scanning and before any per-contact call.
#Region "Imports"

Imports Microsoft.Office.Interop.Outlook

#End Region

#Region "Namespaces"

Namespace OutlookSerienmail

#End Region

  Public Class OutlookVersenden

#Region "Globale Deklarationen"

    Private Contact As Kontakt
    Public Shared Mail As MailItem
    Private MailBody As String
    Public Shared objOutlook As Application
    Public Shared strBody As String
    Private Shared HtmlMail As Boolean = False
    ''' <summary>
    ''' Appended to by every scan and never emptied, so scanning twice lists each name twice.
    ''' </summary>
    Private Shared Ersetzen As List(Of String) = New List(Of String)

#End Region

#Region "Properties"

    Public Shared Property Html() As Boolean
      Get
        Return HtmlMail
      End Get
      Set(ByVal Value As Boolean)
        HtmlMail = Value
      End Set
    End Property
#End Region

#Region "Instanziierung"
    Public Sub New(ByVal EntryId As String)
      MyBase.New()
      ' The item found by its entry ID in the MAPI namespace is converted to a ContactItem on its
      ' way into Kontakt, so an entry ID of any other kind of item fails here without a catch.
      Contact = New Kontakt(objOutlook.GetNamespace("Mapi").GetItemFromID(EntryId))
    End Sub
#End Region

#Region "Sonstige Prozeduren und Funktionen"
    ''' <summary>
    ''' Example: "Hallo [Vorname], [x" collects only "Vorname", because the trailing "[x" is never
    ''' closed. In "[a[b]" the second "[" restarts the name, so only "b" is collected.
    ''' </summary>
    Public Shared Sub FelderErsetzenErmitteln()
      Dim blnZeichen As Boolean = False
      Dim strFeldname As String
      If strBody Is Nothing Then
        Exit Sub
      End If
      Dim chrTemp() As Char = strBody.ToCharArray
      For i As Integer = 0 To chrTemp.GetUpperBound(0)
        Select Case chrTemp(i)
          Case "["
            strFeldname = ""
            blnZeichen = True
          Case "]"
            ' A "]" with no "[" before it is plain text, not a field.
            If blnZeichen Then Ersetzen.Add(strFeldname)
            blnZeichen = False
            strFeldname = Nothing
          Case Else
            If blnZeichen Then
              strFeldname &= chrTemp(i)
            End If
        End Select
      Next
    End Sub

    Private Sub FelderErsetzen()
      MailBody = strBody
      For i As Integer = 0 To Ersetzen.Count - 1
        ' With FirstName "Anna" and a label "Vorname", "[Vorname]" becomes "Anna". A name that
        ' matches no label looks up Nothing, and String.Replace with a Nothing replacement removes
        ' the placeholder.
        MailBody = MailBody.Replace("[" & Ersetzen(i) & "]", Contact(Ersetzen(i)))
      Next
    End Sub

#End Region

#Region " Funktionen"
    Public Sub SendMail()
      Dim Empfaenger As String
      Dim MailEmpfaenger As MailItem
      Try
        Empfaenger = Contact.Email()
        FelderErsetzen()
        ' The template is copied so the shared Mail stays unchanged for the next contact.
        MailEmpfaenger = CType(Mail.Copy, MailItem)
        With MailEmpfaenger
          .To = Empfaenger
          If Html Then
            .HTMLBody = MailBody
          Else
            .Body = MailBody
          End If
          .Send()
        End With
      Catch ex As System.Exception
        MsgBox(ex.Message & "Funktion:" & ex.TargetSite.ToString)
      End Try
    End Sub

    Public Sub ShowMail()
      Dim MailEmpfaenger As MailItem
      Try
        FelderErsetzen()
        MailEmpfaenger = CType(Mail.Copy, MailItem)
        With MailEmpfaenger
          .To = Contact.Email()
          If Html Then
            .HTMLBody = MailBody
          Else
            .Body = MailBody
          End If
          ' Opens the filled copy for the user instead of sending it.
          .Display()
        End With
      Catch ex As System.Exception
        MsgBox(ex.Message & "Funktion:" & ex.TargetSite.ToString)
      End Try
    End Sub

    Public Function GetBody() As String
      FelderErsetzen()
      Return MailBody
    End Function

    Public Function GetMail() As String
      Return Contact.Email()
    End Function

    ''' <summary>
    ''' Clears shared fields as well, which affects every other instance. Afterwards SendMail and
    ''' ShowMail on any instance fail, and a new scan cannot add names.
    ''' </summary>
    Public Sub Close()
      Contact = Nothing
      MailBody = Nothing
      HtmlMail = Nothing
      Mail = Nothing
      objOutlook = Nothing
      strBody = Nothing
      Ersetzen = Nothing
      Finalize()
    End Sub

#End Region

  End Class

#Region "Namespaces"

End Namespace

#End Region
