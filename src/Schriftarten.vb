''' <summary>
''' Fills a list box with the name of each installed font family and draws each entry in its own
''' typeface, falling back to Arial when a Font cannot be created for that name. Each selection
''' change copies the selected name into mFontname, which callers read through the read-only
''' Fontname property. Until an entry is selected, that property returns Nothing.
''' </summary>
Public Class Schriftarten
    Inherits System.Windows.Forms.UserControl

    Private mFontname As String
    Public ReadOnly Property Fontname() As String
        Get
            Return mFontname
        End Get
    End Property

    Public Sub New()

        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        ' Füge Schriftarten ein
        Dim f As FontFamily
        For Each f In FontFamily.Families
            ListBox1.Items.Add(f.Name)
        Next f

    End Sub

    Private Sub ListBox1_DrawItem( _
    ByVal sender As Object, _
    ByVal e As DrawItemEventArgs) Handles ListBox1.DrawItem

        ' Diesen Eintrag unter Verwendung des vom Benutzer ausgewählten Schriftnamens zeichnen
        Dim font_name As String = ListBox1.Items(e.Index).ToString()
        Dim the_brush As New SolidBrush(e.ForeColor)
        Dim list_font As Font
        Try
            list_font = New Font(font_name, e.Font.SizeInPoints)
        Catch
            list_font = New Font("Arial", e.Font.SizeInPoints)
        End Try
        e.DrawBackground()
        e.Graphics.DrawString(font_name, list_font, _
                            the_brush, e.Bounds.X, e.Bounds.Y)

        the_brush.Dispose()
        list_font.Dispose()

    End Sub

    ' WICHTIG
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        mFontname = ListBox1.SelectedItem.ToString
    End Sub

End Class
