Imports System.Resources
''' <summary>
''' Font dialog for HtmlEditor: a font family and one of the six HTML font sizes. The result is
''' reported through Tag, which is "OK" only after the OK button.
''' </summary>
Public Class SchriftDialog

    Public Sub New()

        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Dim rm As New ResourceManager("SerienmailAssistent.Resource", System.Reflection.Assembly.GetExecutingAssembly)
        rm.IgnoreCase = True
        For i As Integer = 1 To 6
            ListBox1.Items.Add(rm.GetString("SchriftDialogGröße" & i))
        Next
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        Me.Tag = "OK"
        Me.Close()
    End Sub

    Private Sub ButtonAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAbbrechen.Click
        Me.Close()
    End Sub

End Class
