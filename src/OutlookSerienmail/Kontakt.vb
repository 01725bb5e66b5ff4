' Wraps one Outlook contact as a table from localized field labels to field values, so a template
' can refer to contact fields by their display names. The first constructor call loads 51 labels
' from the resources into a list that all instances share. Each instance then stores its contact,
' and SetItem copies 51 contact properties into a hashtable, using the label at the same index as
' the key. The default property looks values up by label, Email reads the entry for the label at
' index 18, and Eigenschaften lists the keys. The order of labels in the constructor and the order
' of properties in SetItem must stay in step.
#Region "Imports"

Imports Microsoft.Office.Interop.Outlook

#End Region

#Region "Namespaces"

Namespace OutlookSerienmail

#End Region

  Public Class Kontakt

#Region "Globale Deklarationen"

    Private WithEvents objContact As ContactItem
    ''' <summary>
    ''' Maps each label to the raw value Outlook returned, for example a Date for the birthday. It
    ''' is set to Nothing by Close.
    ''' </summary>
    Private objWerte As New Hashtable
    Public rm As Resources.ResourceManager
    ''' <summary>
    ''' Shared by every instance and filled only once, so the resource culture in effect at the
    ''' first construction fixes the labels for the rest of the process.
    ''' </summary>
    Private Shared objBezeichnung As List(Of String)
#End Region

#Region "Properties"

    ''' <summary>
    ''' Index 18 is the label that SetItem pairs with Email1Address. If that key is missing, for
    ''' instance because SetItem stopped early, the lookup gives Nothing and ToString throws.
    ''' </summary>
    Public Function Email() As String
      Return objWerte(objBezeichnung(18)).ToString
    End Function

    ''' <summary>
    ''' Each index must name the same field here as in the constructor's list. Hashtable.Add throws
    ''' on a duplicate key, so calling this twice, or two resources with the same text, stops
    ''' filling at that point. A missing resource gives a Nothing key, which Add also rejects.
    ''' Either way a message box appears and the entries added so far remain.
    ''' </summary>
    Public Sub SetItem()
      Try
        objWerte.Add(objBezeichnung(0), objContact.Birthday)
        objWerte.Add(objBezeichnung(1), objContact.Business2TelephoneNumber)
        objWerte.Add(objBezeichnung(2), objContact.BusinessAddress)
        objWerte.Add(objBezeichnung(3), objContact.BusinessAddressCity)
        objWerte.Add(objBezeichnung(4), objContact.BusinessAddressCountry)
        objWerte.Add(objBezeichnung(5), objContact.BusinessAddressPostalCode)
        objWerte.Add(objBezeichnung(6), objContact.BusinessAddressPostOfficeBox)
        objWerte.Add(objBezeichnung(7), objContact.BusinessAddressState)
        objWerte.Add(objBezeichnung(8), objContact.BusinessAddressStreet)
        objWerte.Add(objBezeichnung(9), objContact.BusinessFaxNumber)
        objWerte.Add(objBezeichnung(10), objContact.BusinessHomePage)
        objWerte.Add(objBezeichnung(11), objContact.BusinessTelephoneNumber)
        objWerte.Add(objBezeichnung(12), objContact.CompanyAndFullName)
        objWerte.Add(objBezeichnung(13), objContact.CompanyLastFirstSpaceOnly)
        objWerte.Add(objBezeichnung(14), objContact.CompanyMainTelephoneNumber)
        objWerte.Add(objBezeichnung(15), objContact.CompanyName)
        objWerte.Add(objBezeichnung(16), objContact.CustomerID)
        objWerte.Add(objBezeichnung(17), objContact.Department)
        objWerte.Add(objBezeichnung(18), objContact.Email1Address)
        objWerte.Add(objBezeichnung(19), objContact.FirstName)
        objWerte.Add(objBezeichnung(20), objContact.FullName)
        objWerte.Add(objBezeichnung(21), objContact.FullNameAndCompany)
        objWerte.Add(objBezeichnung(22), objContact.Home2TelephoneNumber)
        objWerte.Add(objBezeichnung(23), objContact.HomeAddress)
        objWerte.Add(objBezeichnung(24), objContact.HomeAddressCity)
        objWerte.Add(objBezeichnung(25), objContact.HomeAddressCountry)
        objWerte.Add(objBezeichnung(26), objContact.HomeAddressPostalCode)
        objWerte.Add(objBezeichnung(27), objContact.HomeAddressPostOfficeBox)
        objWerte.Add(objBezeichnung(28), objContact.HomeAddressState)
        objWerte.Add(objBezeichnung(29), objContact.HomeAddressStreet)
        objWerte.Add(objBezeichnung(30), objContact.HomeFaxNumber)
        objWerte.Add(objBezeichnung(31), objContact.HomeTelephoneNumber)
        objWerte.Add(objBezeichnung(32), objContact.JobTitle)
        objWerte.Add(objBezeichnung(33), objContact.LastFirstSpaceOnly)
        objWerte.Add(objBezeichnung(34), objContact.LastFirstSpaceOnlyCompany)
        objWerte.Add(objBezeichnung(35), objContact.LastName)
        objWerte.Add(objBezeichnung(36), objContact.LastNameAndFirstName)
        objWerte.Add(objBezeichnung(37), objContact.MailingAddress)
        objWerte.Add(objBezeichnung(38), objContact.MailingAddressCity)
        objWerte.Add(objBezeichnung(39), objContact.MailingAddressCountry)
        objWerte.Add(objBezeichnung(40), objContact.MailingAddressPostalCode)
        objWerte.Add(objBezeichnung(41), objContact.MailingAddressPostOfficeBox)
        objWerte.Add(objBezeichnung(42), objContact.MailingAddressState)
        objWerte.Add(objBezeichnung(43), objContact.MailingAddressStreet)
        objWerte.Add(objBezeichnung(44), objContact.MobileTelephoneNumber)
        objWerte.Add(objBezeichnung(45), objContact.OfficeLocation)
        objWerte.Add(objBezeichnung(46), objContact.OrganizationalIDNumber)
        objWerte.Add(objBezeichnung(47), objContact.PrimaryTelephoneNumber)
        objWerte.Add(objBezeichnung(48), objContact.Profession)
        objWerte.Add(objBezeichnung(49), objContact.Suffix)
        objWerte.Add(objBezeichnung(50), objContact.Title)
      Catch ex As System.Exception
        MsgBox(ex.Message & "Funktion:" & ex.TargetSite.ToString)
      End Try
    End Sub

    ''' <summary>
    ''' An unknown label yields Nothing. A stored value is converted to String on return, so a Date
    ''' comes back in its string form.
    ''' </summary>
    Default Public ReadOnly Property Wert(ByVal Key As Object) As String
      Get
        Return objWerte(Key)
      End Get
    End Property

    Public ReadOnly Property Count() As Integer
      Get
        Return objWerte.Count
      End Get
    End Property

    ''' <summary>
    ''' Returns the keys in the hashtable's own order, which is not the order in which SetItem added
    ''' them. An empty table gives an empty array. After Close, Count fails and the catch returns
    ''' Nothing.
    ''' </summary>
    Public ReadOnly Property Eigenschaften() As String()
      Get
        Dim strBezeichnungen() As String
        Try
          ReDim strBezeichnungen(Count - 1)
          objWerte.Keys.CopyTo(strBezeichnungen, 0)
          Return strBezeichnungen
        Catch ex As System.Exception
          Return Nothing
        End Try
      End Get
    End Property

    ''' <summary>
    ''' Drops the contact and the value table, so Wert, Count and Email fail afterwards. The shared
    ''' label list is not cleared.
    ''' </summary>
    Public Sub Close()
      objContact = Nothing
      objWerte = Nothing
      Finalize()
    End Sub


#End Region

#Region "Instanziierung"

    Public Sub New(ByVal Value As ContactItem)
      MyBase.New()
      Try
        ' Labels come from the resources embedded in the executing assembly. IgnoreCase makes the
        ' key lookups ignore letter case.
        rm = New Resources.ResourceManager("SerienmailAssistent.Resource", Reflection.Assembly.GetExecutingAssembly)
        rm.IgnoreCase = True
        ' Only the first instance builds the list, and later instances reuse it.
        If objBezeichnung Is Nothing Then
          objBezeichnung = New List(Of String)

          ' The position of each Add sets the index that SetItem uses. For example, the nineteenth
          ' Add, "OutlookfeldEmailadresse1", is index 18 and is paired with Email1Address.
          objBezeichnung.Add(rm.GetString("OutlookfeldGeburtstag"))
          objBezeichnung.Add(rm.GetString("OutlookfeldTelefonGeschäftlich2"))
          objBezeichnung.Add(rm.GetString("OutlookfeldAdresseGeschäftlich"))
          objBezeichnung.Add(rm.GetString("OutlookfeldAdresseGeschäftlichOrt"))
          objBezeichnung.Add(rm.GetString("OutlookfeldAdresseGeschäftlichLand"))
          objBezeichnung.Add(rm.GetString("OutlookfeldAdresseGeschäftlichPLZ"))
          objBezeichnung.Add(rm.GetString("OutlookfeldAdresseGeschäftlichPostfach"))
          objBezeichnung.Add(rm.GetString("OutlookfeldAdresseGeschäftlichRegion"))
          objBezeichnung.Add(rm.GetString("OutlookfeldAdresseGeschäftlichStraße"))
          objBezeichnung.Add(rm.GetString("OutlookfeldFaxgeschäftlich"))
          objBezeichnung.Add(rm.GetString("OutlookfeldHomepageGeschäftlich"))
          objBezeichnung.Add(rm.GetString("OutlookfeldTelefonGeschäftlich"))
          objBezeichnung.Add(rm.GetString("OutlookfeldFirmennameUndVollständigerName"))
          objBezeichnung.Add(rm.GetString("OutlookfeldFirmennameNachnameVorname"))
          objBezeichnung.Add(rm.GetString("OutlookfeldTelefonzentraleFirma"))
          objBezeichnung.Add(rm.GetString("OutlookfeldFirmenname"))
          objBezeichnung.Add(rm.GetString("OutlookfeldKundennr"))
          objBezeichnung.Add(rm.GetString("OutlookfeldAbteilung"))
          objBezeichnung.Add(rm.GetString("OutlookfeldEmailadresse1"))
          objBezeichnung.Add(rm.GetString("OutlookfeldVorname"))
          objBezeichnung.Add(rm.GetString("OutlookfeldVollständigerName"))
          objBezeichnung.Add(rm.GetString("OutlookfeldVollständigerNameUndFirmenname"))
          objBezeichnung.Add(rm.GetString("OutlookfeldTelefonPrivat2"))
          objBezeichnung.Add(rm.GetString("OutlookfeldAdressePrivat"))
          objBezeichnung.Add(rm.GetString("OutlookfeldAdressePrivatOrt"))
          objBezeichnung.Add(rm.GetString("OutlookfeldAdressePrivatLand"))
          objBezeichnung.Add(rm.GetString("OutlookfeldAdressePrivatPLZ"))
          objBezeichnung.Add(rm.GetString("OutlookfeldAdressePrivatPostfach"))
          objBezeichnung.Add(rm.GetString("OutlookfeldAdressePrivatRegion"))
          objBezeichnung.Add(rm.GetString("OutlookfeldAdressePrivatStraße"))
          objBezeichnung.Add(rm.GetString("OutlookfeldFaxPrivat"))
          objBezeichnung.Add(rm.GetString("OutlookfeldTelefonPrivat"))
          objBezeichnung.Add(rm.GetString("OutlookfeldPosition"))
          objBezeichnung.Add(rm.GetString("OutlookfeldNachnameVorname"))
          objBezeichnung.Add(rm.GetString("OutlookfeldNachnameVornameFirma"))
          objBezeichnung.Add(rm.GetString("OutlookfeldNachname"))
          objBezeichnung.Add(rm.GetString("OutlookfeldNachnameUndVorname"))
          objBezeichnung.Add(rm.GetString("OutlookfeldPostanschrift"))
          objBezeichnung.Add(rm.GetString("OutlookfeldPostanschriftOrt"))
          objBezeichnung.Add(rm.GetString("OutlookfeldPostanschriftLand"))
          objBezeichnung.Add(rm.GetString("OutlookfeldPostanschriftPLZ"))
          objBezeichnung.Add(rm.GetString("OutlookfeldPostanschriftPostfach"))
          objBezeichnung.Add(rm.GetString("OutlookfeldPostanschriftRegion"))
          objBezeichnung.Add(rm.GetString("OutlookfeldPostanschriftStraße"))
          objBezeichnung.Add(rm.GetString("OutlookfeldMobiltelefon"))
          objBezeichnung.Add(rm.GetString("OutlookfeldBüro"))
          objBezeichnung.Add(rm.GetString("OutlookfeldOrganisationsnummer"))
          objBezeichnung.Add(rm.GetString("OutlookfeldHaupttelefon"))
          objBezeichnung.Add(rm.GetString("OutlookfeldBeruf"))
          objBezeichnung.Add(rm.GetString("OutlookfeldNamenstitel"))
          objBezeichnung.Add(rm.GetString("OutlookfeldAnrede"))
        End If
        ' The contact must be set before SetItem, which reads it. Any exception leaves the
        ' instance partly filled after the message box.
        objContact = Value
        SetItem()
      Catch ex As System.Exception
        MsgBox(ex.Message & "Funktion:" & ex.TargetSite.ToString)
      End Try
    End Sub

#End Region

  End Class

#Region "Namespaces"

End Namespace

#End Region
