' Stand-in for System.Data.OleDb's OleDbConnection on the Jet engine, which does not exist here.
' A source type named System.Data.OleDb.X shadows System.Data's own, so the program's code runs
' unchanged on a SQLite file (Mono.Data.Sqlite with libsqlite3). The Jet connection strings the
' code builds are parsed here: Data Source names the file (quoted, |DataDirectory|, backslashes);
' Provider, the Jet password and Mode are ignored.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Private m_strConn As String
        Friend Inner As SqliteConnection
        Private ReadOnly m_readers As New List(Of OleDbDataReader)

        Shared Sub New()
            JetFunctions.Register()
        End Sub

        Public Sub New(ByVal connectionString As String)
            m_strConn = connectionString
        End Sub

        Public ReadOnly Property State() As ConnectionState
            Get
                If Inner Is Nothing Then Return ConnectionState.Closed
                Return Inner.State
            End Get
        End Property

        ''' <summary>The file a Jet connection string names, as a full path on this machine.</summary>
        Public Shared Function DataSourcePath(ByVal connectionString As String) As String
            Dim src As String = Nothing
            For Each part As String In connectionString.Split(";"c)
                Dim eq As Integer = part.IndexOf("="c)
                If eq < 0 Then Continue For
                If String.Compare(part.Substring(0, eq).Trim(), "Data Source", True) = 0 Then
                    src = part.Substring(eq + 1).Trim()
                End If
            Next
            If src Is Nothing Then Throw New ArgumentException("Data Source is missing in the connection string.")
            If src.Length >= 2 AndAlso (src(0) = "'"c OrElse src(0) = """"c) AndAlso src(src.Length - 1) = src(0) Then
                src = src.Substring(1, src.Length - 2).Trim().Replace(src(0) & src(0), src(0))
            End If
            If src.StartsWith("|DataDirectory|", StringComparison.OrdinalIgnoreCase) Then
                Dim dataDir As String = TryCast(AppDomain.CurrentDomain.GetData("DataDirectory"), String)
                If String.IsNullOrEmpty(dataDir) Then dataDir = AppDomain.CurrentDomain.BaseDirectory
                src = dataDir.TrimEnd("\"c, "/"c) & "/" & src.Substring("|DataDirectory|".Length).TrimStart("\"c, "/"c)
            End If
            src = IO.Path.GetFullPath(src.Replace("\"c, "/"c))
            ' Jet's file names are case-insensitive (MONO_IOMAP does this for the program's own
            ' file calls, but SQLite opens the file itself).
            If Not IO.File.Exists(src) Then
                Dim dir As String = IO.Path.GetDirectoryName(src)
                If IO.Directory.Exists(dir) Then
                    For Each f As String In IO.Directory.GetFiles(dir)
                        If String.Compare(IO.Path.GetFileName(f), IO.Path.GetFileName(src), True) = 0 Then Return f
                    Next
                End If
            End If
            Return src
        End Function

        Public Sub Open()
            Dim path As String = DataSourcePath(m_strConn)
            ' Jet opens existing files only; SQLite would make a new empty one.
            If Not IO.File.Exists(path) Then Throw New IO.FileNotFoundException("Could not find file '" & path & "'.", path)
            Inner = New SqliteConnection("Data Source=" & path & ";Version=3;")
            Inner.Open()
        End Sub

        Friend Sub TrackReader(ByVal r As OleDbDataReader)
            m_readers.RemoveAll(Function(x) x.IsClosed)
            m_readers.Add(r)
        End Sub

        Public Sub Close()
            If Inner Is Nothing Then Return
            ' Readers left open would keep the file's statements alive after the close.
            For Each r As OleDbDataReader In m_readers.ToArray()
                If Not r.IsClosed Then r.Close()
            Next
            m_readers.Clear()
            Inner.Close()
            Inner.Dispose()
            Inner = Nothing
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

End Namespace
