Imports Microsoft.Office.Interop.Outlook
Imports SerienmailAssistent

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A stand-in Outlook over stubs/Outlook/Kontakte.csv with the settings at their defaults, and the
''' message boxes that a step shows closed again.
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
    ''' Runs the step and closes each message box that it shows; gives how many there were.
    ''' </summary>
    Function Meldungen(ByVal Schritt As Action) As Integer
        Dim Anzahl As Integer = 0
        Dim Uhr As New Timer With {.Interval = 50}
        AddHandler Uhr.Tick, Sub()
                                 For Each Fenster As Form In System.Windows.Forms.Application.OpenForms.Cast(Of Form).ToList
                                     If Fenster.GetType.Name.Contains("MessageBox") Then
                                         Anzahl += 1
                                         Fenster.Close()
                                     End If
                                 Next
                             End Sub
        Uhr.Start()
        Try
            Schritt()
        Finally
            Uhr.Dispose()
        End Try
        Return Anzahl
    End Function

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
