Imports SerienmailAssistent

Public Class ConnectTests

    <Fact>
    Public Sub KnopfInDerLeisteOeffnetDenWizard()
        Dim Outlook = NeuesOutlook()
        Dim Wizard = WizardOeffnen(Outlook)
        ' Single fails unless the explorer window holds exactly one ToolStrip, and the next Single
        ' likewise demands exactly one item on that bar.
        Dim Leiste = Outlook.ActiveExplorer.Fenster.Controls.OfType(Of ToolStrip).Single
        Assert.True(Leiste.Visible)
        Assert.Equal("Serien Mail Assistent", Leiste.Items.Cast(Of ToolStripItem).Single.Text)
        Assert.True(Wizard.Visible)
    End Sub

End Class
