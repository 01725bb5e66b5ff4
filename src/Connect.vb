' An Outlook add-in entry point. On connection it keeps the host as an Outlook Application, stores
' the add-in instance and, if at least one explorer window is open, adds a top command bar holding
' one caption button. Clicking that button builds a Wizard, passes it the application and add-in
' instance, and shows it only when its Init returns True. On disconnection the button's bar is
' deleted. Errors in connect and click are reported in a message box naming the failing method.
#Region "Imports"
Imports Extensibility
Imports Microsoft.Office.Interop.Outlook
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Core

#End Region

#Region "Namespaces"

#End Region

<GuidAttribute("17872FAB-499E-4EB9-B5DC-285A03E14C28"), ProgIdAttribute("SerienmailAssistent.Connect")> _
Public Class Connect : Implements IDTExtensibility2

#Region "Globale Deklarationen"

  Private frmWizard As Wizard
  Private applicationObject As Application
  Private addInInstance As Object
  ''' <summary>
  ''' Declared WithEvents so that assigning a button in OnConnection wires up objButton_Click. It
  ''' stays Nothing when no explorer was open, so OnDisconnection then has nothing to delete.
  ''' </summary>
  WithEvents objButton As CommandBarButton

#End Region

#Region "Function Kontaktformular öffnen"

  Private Sub objButton_Click(ByVal Ctrl As Microsoft.Office.Core.CommandBarButton, ByRef CancelDefault As Boolean) _
  Handles objButton.Click
    Try
      frmWizard = New Wizard()
      frmWizard.objOutlook = applicationObject
      frmWizard.objAddInstance = addInInstance
      ' When Init returns False the wizard is dropped without being shown.
      If Not frmWizard.Init() Then
        frmWizard = Nothing
      Else
        frmWizard.Show()
      End If
    Catch ex As System.Exception
      MsgBox(ex.Message & "Funktion:" & ex.TargetSite.ToString)
    End Try
  End Sub

#End Region

#Region "Funktionen von IDTExtensibility2"
  ''' <summary>
  ''' IDTExtensibility2 requires all five; the empty bodies have nothing to do.
  ''' </summary>
  Public Sub OnBeginShutdown(ByRef custom As System.Array) Implements Extensibility.IDTExtensibility2.OnBeginShutdown

  End Sub

  Public Sub OnAddInsUpdate(ByRef custom As Array) Implements IDTExtensibility2.OnAddInsUpdate

  End Sub

  Public Sub OnStartupComplete(ByRef custom As Array) Implements IDTExtensibility2.OnStartupComplete

  End Sub


  Public Sub OnDisconnection(ByVal RemoveMode As Extensibility.ext_DisconnectMode, ByRef custom As System.Array) Implements Extensibility.IDTExtensibility2.OnDisconnection
    ' The bar and its button go with the add-in, so connecting again adds them anew.
    If objButton IsNot Nothing Then
      ' Deletes the whole command bar that holds the button, not just the button.
      objButton.Parent.Delete()
      objButton = Nothing
    End If
  End Sub

  Public Sub OnConnection(ByVal application As Object, ByVal connectMode As Extensibility.ext_ConnectMode, ByVal addInInst As Object, ByRef custom As System.Array) Implements Extensibility.IDTExtensibility2.OnConnection
    Try
      applicationObject = CType(application, Application)
      addInInstance = addInInst
      'Menüeinträge
      If applicationObject.Explorers.Count > 0 Then
        ' The fourth argument of CommandBars.Add marks the bar as temporary, so Outlook does not
        ' keep it once the session ends.
        Dim cmdBar = applicationObject.ActiveExplorer.CommandBars.Add("IXRORIO SerienMail-Assistent", , , True)
        cmdBar.Visible = True
        cmdBar.Position = MsoBarPosition.msoBarTop
        ' Assigning the WithEvents field here is what hooks the Click handler to this button.
        objButton = CType(cmdBar.Controls.Add(MsoControlType.msoControlButton), CommandBarButton)
        objButton.Style = MsoButtonStyle.msoButtonCaption
        objButton.Caption = "Serien Mail Assistent"
      End If
    Catch ex As System.Exception
      MsgBox(ex.Message & "Funktion:" & ex.TargetSite.ToString)
    End Try
  End Sub

#End Region

End Class

#Region "Namespaces"

#End Region
