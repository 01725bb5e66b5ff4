' Stand-in for the Office type library (Microsoft.Office.Core): command bars of the host window.
' Each command bar is a ToolStrip of the explorer window, each button a ToolStripButton.

Namespace Microsoft.Office.Core

    Public Enum MsoBarPosition
        msoBarTop = 1
    End Enum

    Public Enum MsoControlType
        msoControlButton = 1
    End Enum

    Public Enum MsoButtonStyle
        msoButtonCaption = 2
    End Enum

    Public Class CommandBars
        Private ReadOnly Fenster As Form

        Friend Sub New(ByVal Fenster As Form)
            Me.Fenster = Fenster
        End Sub

        ''' <summary>
        ''' Only Name is used here. Position, MenuBar and Temporary are ignored, unlike Office,
        ''' where Position places the new bar when it is added.
        ''' </summary>
        Public Function Add(Optional ByVal Name As Object = Nothing, Optional ByVal Position As Object = Nothing, Optional ByVal MenuBar As Object = Nothing, Optional ByVal Temporary As Object = Nothing) As CommandBar
            Dim Leiste As New ToolStrip With {.Name = CStr(Name), .Text = CStr(Name), .Visible = False}
            Fenster.Controls.Add(Leiste)
            Return New CommandBar(Leiste)
        End Function
    End Class

    Public Class CommandBar
        Private ReadOnly Leiste As ToolStrip

        Friend Sub New(ByVal Leiste As ToolStrip)
            Me.Leiste = Leiste
            Controls = New CommandBarControls(Me, Leiste)
        End Sub

        Public ReadOnly Property Controls As CommandBarControls

        ' Takes the bar and its buttons out of the window.
        Public Sub Delete()
            Leiste.Parent?.Controls.Remove(Leiste)
            Leiste.Dispose()
        End Sub

        Public Property Visible As Boolean
            Get
                Return Leiste.Visible
            End Get
            Set(ByVal Value As Boolean)
                Leiste.Visible = Value
            End Set
        End Property

        Private m_Position As MsoBarPosition

        Public Property Position As MsoBarPosition
            Get
                Return m_Position
            End Get
            Set(ByVal Value As MsoBarPosition)
                m_Position = Value
                If Value = MsoBarPosition.msoBarTop Then Leiste.Dock = DockStyle.Top
            End Set
        End Property
    End Class

    Public Class CommandBarControls
        Private ReadOnly Bar As CommandBar
        Private ReadOnly Leiste As ToolStrip

        Friend Sub New(ByVal Bar As CommandBar, ByVal Leiste As ToolStrip)
            Me.Bar = Bar
            Me.Leiste = Leiste
        End Sub

        ''' <summary>
        ''' Type is ignored in this stub, so every control added is a button, unlike Office, where
        ''' Type chooses the kind of control.
        ''' </summary>
        Public Function Add(Optional ByVal Type As Object = Nothing) As CommandBarControl
            Dim Knopf As New ToolStripButton
            Leiste.Items.Add(Knopf)
            Return New CommandBarButton(Knopf) With {.Parent = Bar}
        End Function
    End Class

    Public MustInherit Class CommandBarControl
        ' The bar that holds the control.
        Public Property Parent As CommandBar
    End Class

    Public Class CommandBarButton
        Inherits CommandBarControl

        Private ReadOnly Knopf As ToolStripButton

        Public Event Click(ByVal Ctrl As CommandBarButton, ByRef CancelDefault As Boolean)

        Friend Sub New(ByVal Knopf As ToolStripButton)
            Me.Knopf = Knopf
            AddHandler Knopf.Click, AddressOf Knopf_Click
        End Sub

        Private Sub Knopf_Click(ByVal sender As Object, ByVal e As EventArgs)
            Dim CancelDefault As Boolean = False
            RaiseEvent Click(Me, CancelDefault)
        End Sub

        Public Property Caption As String
            Get
                Return Knopf.Text
            End Get
            Set(ByVal Value As String)
                Knopf.Text = Value
            End Set
        End Property

        Private m_Style As MsoButtonStyle

        Public Property Style As MsoButtonStyle
            Get
                Return m_Style
            End Get
            Set(ByVal Value As MsoButtonStyle)
                m_Style = Value
                If Value = MsoButtonStyle.msoButtonCaption Then Knopf.DisplayStyle = ToolStripItemDisplayStyle.Text
            End Set
        End Property
    End Class

End Namespace
