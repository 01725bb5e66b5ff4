Imports SerienmailAssistent

''' <summary>
''' Runs a Navigation over four panels on a real form. Weiter steps forward to the last panel, where
''' its caption becomes Fertigstellen, and Zurueck steps back. A Panelwechsel handler that sets
''' cancel blocks both directions, and only a click on the last panel raises Fertigstellen.
''' </summary>
Public Class NavigationTests

    <Fact>
    Public Sub VorZurueckFertigstellenUndAbbruchDurchPanelwechsel()
        Dim Fenster As New Form
        Dim Nav As New Navigation With {.Dock = DockStyle.Bottom}
        Dim Panels = Enumerable.Range(0, 4).Select(Function(i) New Panel).ToList
        Fenster.Controls.AddRange(Panels.ToArray)
        Fenster.Controls.Add(Nav)
        Panels.ForEach(AddressOf Nav.PanelHinzufuegen)
        Nav.ErsteSeite()
        Nav.WeiterLocked = False
        ' The form must be shown because Visible on a panel of a hidden form always reads False,
        ' which would make the panel checks meaningless.
        Fenster.Show()
        Dim Fertig As Boolean = False
        Dim Sperren As Boolean = False
        AddHandler Nav.Fertigstellen, Sub() Fertig = True
        AddHandler Nav.Panelwechsel, Sub(PosId As Integer, ByRef cancel As Boolean, richtung As Navigation.NavigationRichtung) cancel = Sperren

        Assert.False(Nav.cmdNavigationZurueck.Enabled)
        For i As Integer = 1 To 3
            Nav.cmdNavigationWeiter.PerformClick()
        Next
        Assert.True(Panels(3).Visible)
        Assert.False(Panels(2).Visible)
        Assert.Equal("Fertigstellen", Nav.cmdNavigationWeiter.Text)

        Nav.cmdNavigationZurueck.PerformClick()
        Assert.True(Panels(2).Visible)
        Assert.Equal("Weiter >", Nav.cmdNavigationWeiter.Text)

        Sperren = True
        Nav.cmdNavigationWeiter.PerformClick()
        Assert.True(Panels(2).Visible)
        Nav.cmdNavigationZurueck.PerformClick()
        Assert.True(Panels(2).Visible)

        Sperren = False
        ' From panel 2 the first click only moves to the last panel. The second click, made there,
        ' is what finishes.
        Nav.cmdNavigationWeiter.PerformClick()
        Assert.False(Fertig)
        Nav.cmdNavigationWeiter.PerformClick()
        Assert.True(Fertig)
        Fenster.Close()
    End Sub

End Class
