' Stand-in for the host program: Outlook's main window, which loads the add-in as Outlook does
' and connects it. The contacts file is the command-line argument.

Imports Microsoft.Office.Interop.Outlook
Imports Extensibility

Module Programm

    <STAThread()>
    Sub Main(ByVal args() As String)
        Dim Outlook As New Microsoft.Office.Interop.Outlook.Application(args(0))
        Dim Ordner As String = IO.Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly.Location)
        Reflection.Assembly.LoadFrom(IO.Path.Combine(Ordner, "SerienmailAssistent.dll"))
        Dim AddIn As IDTExtensibility2 = CType(CreateObject("SerienmailAssistent.Connect"), IDTExtensibility2)
        Dim custom As Array = New Object() {}
        AddIn.OnConnection(Outlook, ext_ConnectMode.ext_cm_Startup, AddIn, custom)
        AddIn.OnStartupComplete(custom)
        System.Windows.Forms.Application.Run(Outlook.ActiveExplorer.Fenster)
        AddIn.OnBeginShutdown(custom)
        AddIn.OnDisconnection(ext_DisconnectMode.ext_dm_HostShutdown, custom)
    End Sub

End Module
