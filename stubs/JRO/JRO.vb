' Stand-in for JRO (Microsoft Jet and Replication Objects), the COM library that frmDbCompact and
' frmRecycle use to compact the data file. Jet doesn't exist here: CompactDatabase writes a compact
' copy of the SQLite file (see stubs/OleDb) with SQLite's VACUUM INTO.
Imports Mono.Data.Sqlite

Namespace Global.JRO

    Public Class JetEngine
        ''' <summary>
        ''' Compacts the file that source names into a new file that destination names; as with
        ''' Jet, the destination must not exist yet.
        ''' </summary>
        Public Sub CompactDatabase(ByVal SourceConnection As String, ByVal Destconnection As String)
            Dim src As String = Global.System.Data.OleDb.OleDbConnection.DataSourcePath(SourceConnection)
            Dim dest As String = Global.System.Data.OleDb.OleDbConnection.DataSourcePath(Destconnection)
            If Not IO.File.Exists(src) Then Throw New IO.FileNotFoundException("Could not find file '" & src & "'.", src)
            If IO.File.Exists(dest) Then Throw New IO.IOException("Database already exists.")
            Using con As New SqliteConnection("Data Source=" & src & ";Version=3;")
                con.Open()
                Using cmd As New SqliteCommand("VACUUM INTO @dest", con)
                    cmd.Parameters.Add(New SqliteParameter("@dest", dest))
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        End Sub
    End Class

    Public Class JetEngineClass
        Inherits JetEngine
    End Class

End Namespace
