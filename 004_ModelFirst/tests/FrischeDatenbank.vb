Module FrischeDatenbank
    ''' <summary>
    ''' Builds a new SQLite file from the given script, in a folder of its own that |DataDirectory|
    ''' then names, and returns the file's path.
    ''' </summary>
    Function Anlegen(skript As String, datei As String) As String
        Dim ordner As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(ordner)
        AppDomain.CurrentDomain.SetData("DataDirectory", ordner)
        Dim pfad As String = IO.Path.Combine(ordner, datei)
        Using verbindung As New Data.SQLite.SQLiteConnection("data source=" & pfad)
            verbindung.Open()
            Using befehl = verbindung.CreateCommand()
                befehl.CommandText = IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, skript))
                befehl.ExecuteNonQuery()
            End Using
        End Using
        Return pfad
    End Function
End Module
