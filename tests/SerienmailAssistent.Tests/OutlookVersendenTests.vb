Imports Microsoft.Office.Interop.Outlook
Imports SerienmailAssistent.OutlookSerienmail

''' <summary>
''' Checks that FelderErsetzenErmitteln, working from the shared strBody, replaces only complete
''' [Name] placeholders: lone brackets stay as they are, and an unknown field becomes empty.
''' </summary>
Public Class OutlookVersendenTests

    <Fact>
    Public Sub NurNamenInKlammernWerdenErsetzt()
        Dim Outlook = NeuesOutlook()
        Dim Anna As ContactItem = KontaktNr(Outlook, 0)
        OutlookVersenden.objOutlook = Outlook
        OutlookVersenden.strBody = "Liste 1] [Vorname]] [x[Nachname] [Unbekannt]!"
        OutlookVersenden.FelderErsetzenErmitteln()
        Assert.Equal("Liste 1] Anna] [xBerger !", New OutlookVersenden(Anna.EntryID).GetBody)
    End Sub

End Class
