Imports Microsoft.Office.Interop.Outlook
Imports SerienmailAssistent

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A stand-in Outlook over stubs/Outlook/Kontakte.csv with the settings at their defaults, and the
''' message boxes and dialogs that a step shows answered.
''' </summary>
Module Hilfen

    Function NeuesOutlook() As Microsoft.Office.Interop.Outlook.Application
        For Each Fenster As Form In System.Windows.Forms.Application.OpenForms.Cast(Of Form).ToList
            Fenster.Close()
        Next
        ' Each setting back to its default; Reset under Mono reloads what was saved instead.
        For Each Einstellung As Configuration.SettingsProperty In Global.SerienmailAssistent.My.MySettings.Default.Properties
            Global.SerienmailAssistent.My.MySettings.Default(Einstellung.Name) = Convert.ChangeType(Einstellung.DefaultValue, Einstellung.PropertyType)
        Next
        MailItem.Gesendet.Clear()
        MailItem.Angezeigt.Clear()
        Return New Microsoft.Office.Interop.Outlook.Application(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Kontakte.csv"))
    End Function

    ''' <summary>
    ''' Contact Nr of the contacts file, counted from 0: Anna Berger, Jonas Keller, Maria Lorenz.
    ''' </summary>
    Function KontaktNr(ByVal Outlook As Microsoft.Office.Interop.Outlook.Application, ByVal Nr As Integer) As ContactItem
        Return Outlook.GetNamespace("MAPI").GetDefaultFolder(OlDefaultFolders.olFolderContacts).Items(Nr)
    End Function

    ''' <summary>
    ''' Runs the step; each visible window that Passt picks while it runs is handed to Antwort.
    ''' </summary>
    Sub Beantworten(ByVal Schritt As Action, ByVal Passt As Func(Of Form, Boolean), ByVal Antwort As Action(Of Form))
        Dim Uhr As New Timer With {.Interval = 50}
        AddHandler Uhr.Tick, Sub()
                                 For Each Fenster As Form In System.Windows.Forms.Application.OpenForms.Cast(Of Form).ToList
                                     If Fenster.Visible AndAlso Passt(Fenster) Then Antwort(Fenster)
                                 Next
                             End Sub
        Uhr.Start()
        Try
            Schritt()
        Finally
            Uhr.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Runs the step and closes each message box that it shows; gives how many there were.
    ''' </summary>
    Function Meldungen(ByVal Schritt As Action) As Integer
        Dim Anzahl As Integer = 0
        Beantworten(Schritt, Function(Fenster) Fenster.GetType.Name.Contains("MessageBox"), Sub(Fenster)
                                                                                              Anzahl += 1
                                                                                              Fenster.Close()
                                                                                          End Sub)
        Return Anzahl
    End Function

    ''' <summary>
    ''' Runs the step; the dialog of type T that it shows is answered by Antwort.
    ''' </summary>
    Sub ImDialog(Of T As Form)(ByVal Schritt As Action, ByVal Antwort As Action(Of T))
        Beantworten(Schritt, Function(Fenster) TypeOf Fenster Is T, Sub(Fenster) Antwort(Fenster))
    End Sub

    ''' <summary>
    ''' Connects the add-in as Outlook does and presses its button: the wizard that it opens.
    ''' </summary>
    Function WizardOeffnen(ByVal Outlook As Microsoft.Office.Interop.Outlook.Application) As Wizard
        Dim AddIn As New Connect
        AddIn.OnConnection(Outlook, Extensibility.ext_ConnectMode.ext_cm_Startup, AddIn, New Object() {})
        Outlook.ActiveExplorer.Fenster.Show()
        Outlook.ActiveExplorer.Fenster.Controls.OfType(Of ToolStrip).Single.Items(0).PerformClick()
        Return System.Windows.Forms.Application.OpenForms.OfType(Of Wizard).Single
    End Function

End Module
