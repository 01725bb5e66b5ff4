' Runs a wizard-style sequence of panels. Panels are registered in order, ErsteSeite shows only
' the first one, and the forward and back buttons hide the current panel and show its neighbour
' while Pos tracks its index. Before each move, Panelwechsel is raised with the target index and
' direction, and a handler can set cancel to True to stay on the current panel. On the last panel
' the forward button's caption becomes a localized finish text, and clicking it then raises
' Fertigstellen and locks navigation. WeiterLocked starts True, so all three buttons do nothing
' until a caller sets it to False.
Option Explicit On 

Imports System.Windows.Forms

Public Class Navigation

    ' Panels, die durchwandert werden
    Private panels As New ArrayList
    Private panel As Panel ' Sichtbares Panel

    Private Pos As Integer ' Aktueller Wert innerhalb des Arrays
    Private locked As Boolean = False 'Verhindern von Eingaben wärhend eines Mausklicks

    Public Event Fertigstellen()
    Public Event Panelwechsel(ByVal PosId As Integer, ByRef cancel As Boolean, ByVal richtung As NavigationRichtung) 'Parameter per Ref um Rücksprung in Funktion zu erhalten
    Public Event Beenden()
    Private m_WeiterLocked As Boolean = True

    Dim rm As Resources.ResourceManager

    Public Enum NavigationRichtung
        vor = 1
        zurück = 2
    End Enum


    Public Sub New()

        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        rm = New Resources.ResourceManager("SerienmailAssistent.Resource", System.Reflection.Assembly.GetExecutingAssembly())
        ' Resource keys such as NavigationFertigstellen are matched without regard to case.
        rm.IgnoreCase = True
    End Sub


    Public Sub PanelHinzufuegen(ByVal Panel As Panel)
        panels.Add(Panel)
    End Sub

    Private Sub cmdNavigationWeiter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNavigationWeiter.Click
        Dim cancel As Boolean = False

        If locked Or Me.WeiterLocked Then
            Exit Sub
        End If

        'Wenn Fertigstellen überprüfen, ob wirklich abschliessen
        If cmdNavigationWeiter.Text = rm.GetString("NavigationFertigstellen") Then
            RaiseEvent Fertigstellen()
            ' Once locked is set it is never cleared in this class, so forward and back are
            ' ignored from then on.
            locked = True
            Exit Sub
        End If

        ' cancel is passed ByRef, so a handler's assignment is visible here. The target is Pos +
        ' 1, so on panel 0 the event reports 1.
        RaiseEvent Panelwechsel(Pos + 1, cancel, NavigationRichtung.vor)
        If cancel Then
            Exit Sub
        End If

        panel = panels.Item(Pos)
        panel.Visible = False
        Pos += 1
        panel = panels.Item(Pos)
        panel.Visible = True

        ' With 3 panels, reaching Pos 2 turns the forward button into the finish button.
        If panels.Count - 1 = Pos Then
            cmdNavigationWeiter.Text = rm.GetString("NavigationFertigstellen")
        End If

        If Pos > 0 Then
            cmdNavigationZurueck.Enabled = True
        End If

    End Sub

    Private Sub cmdNavigationZurueck_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNavigationZurueck.Click
        Dim cancel As Boolean = False

        If locked Or Me.WeiterLocked Then
            Exit Sub
        End If

        RaiseEvent Panelwechsel(Pos - 1, cancel, NavigationRichtung.zurück)
        If cancel Then
            Exit Sub
        End If

        ' Leaving the last panel restores the normal forward caption before stepping back.
        If Pos = panels.Count - 1 Then
            cmdNavigationWeiter.Text = rm.GetString("NavigationWeiter")
        End If
        panel = panels.Item(Pos)
        panel.Visible = False

        Pos -= 1
        panel = panels.Item(Pos)
        panel.Visible = True

        ' Back is disabled on the first panel, so this button cannot move Pos below 0.
        If Pos = 0 Then
            cmdNavigationZurueck.Enabled = False
        End If

    End Sub

    Private Sub cmdNavigationAbbrechen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNavigationAbbrechen.Click
        ' Cancel checks only WeiterLocked and not locked, so it still raises Beenden after
        ' finishing.
        If WeiterLocked Then
            Exit Sub
        End If

        RaiseEvent Beenden()
    End Sub

    Public Property WeiterLocked() As Boolean
        Get
            Return m_WeiterLocked
        End Get
        Set(ByVal Value As Boolean)
            m_WeiterLocked = Value
        End Set
    End Property

    ''' <summary>
    ''' Shows panel 0 and hides all others. Pos and the button captions and states are left
    ''' unchanged.
    ''' </summary>
    Public Sub ErsteSeite()
        Dim tmp As Panel
        Dim i As Integer
        For i = 0 To panels.Count - 1
            tmp = panels(i)
            If i = 0 Then
                tmp.Visible = True
            Else
                tmp.Visible = False
            End If
        Next

    End Sub


End Class
