Imports Microsoft.Office.Interop.Outlook
Imports SerienmailAssistent.OutlookSerienmail

''' <summary>
''' Builds a Kontakt from the first contact and checks that it has 51 distinct field names with no
''' brackets, that those names map to the contact's values, and that an unknown name gives Nothing.
''' </summary>
Public Class KontaktTests

    <Fact>
    Public Sub FeldnamenUndWerteDesKontakts()
        Dim Outlook = NeuesOutlook()
        Dim Anna As ContactItem = KontaktNr(Outlook, 0)
        Dim Contact As New Kontakt(Anna)
        Dim Namen = Contact.Eigenschaften
        Assert.Equal(51, Namen.Distinct.Count)
        ' Names go between brackets in the message text, so none may be empty or hold a bracket
        ' itself.
        Assert.DoesNotContain(Namen, Function(Name) String.IsNullOrEmpty(Name) OrElse Name.Contains("[") OrElse Name.Contains("]"))
        Assert.Equal("Anna", Contact("Vorname"))
        Assert.Equal("Berger", Contact("Nachname"))
        Assert.Equal("Berger Holzbau GmbH", Contact("Firma"))
        Assert.Equal("Frau", Contact("Anrede"))
        Assert.Equal("Hamburg", Contact("Ort"))
        Assert.Equal("anna.berger@example.org", Contact.Email)
        Assert.Null(Contact("Unbekannt"))
    End Sub

End Class
