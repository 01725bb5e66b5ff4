''' <summary>
''' Hilfsfunktionen für Dateien.
''' </summary>
Module Dateien

    ''' <summary>
    ''' Gives the whole text of the file.
    ''' </summary>
    Public Function TextDateiEinlesen(ByVal strDatei As String) As String
        Return IO.File.ReadAllText(strDatei)
    End Function

End Module
