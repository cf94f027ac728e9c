' Part of the OleDb stand-in (see OleDbConnection.vb): a command on the SQLite connection, with the
' Jet SQL translated (JetSql.vb) and parameters bound by position as Jet binds them.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbCommand
        Implements IDisposable

        Private m_text As String
        Private m_con As OleDbConnection
        Private ReadOnly m_params As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            m_text = cmdText
            m_con = connection
        End Sub

        Public Property CommandText() As String
            Get
                Return m_text
            End Get
            Set(ByVal value As String)
                m_text = value
            End Set
        End Property

        Public Property Connection() As OleDbConnection
            Get
                Return m_con
            End Get
            Set(ByVal value As OleDbConnection)
                m_con = value
            End Set
        End Property

        Public ReadOnly Property Parameters() As OleDbParameterCollection
            Get
                Return m_params
            End Get
        End Property

        ''' <summary>The SQLite command for the text, or Nothing for a statement SQLite needs not run.</summary>
        Private Function Build() As SqliteCommand
            If m_con Is Nothing OrElse m_con.Inner Is Nothing Then Throw New InvalidOperationException("ExecuteReader: Connection property has not been initialized or is not open.")
            Dim markers As Integer
            Dim sql As String = JetSql.Translate(m_text, markers)
            If sql Is Nothing Then Return Nothing
            ' Too few parameters raise InvalidOperationException in this stub, whereas the real
            ' OleDb provider reports this message as an OleDbException.
            If markers > m_params.Count Then Throw New InvalidOperationException("No value given for one or more required parameters.")
            Dim cmd As New SqliteCommand(sql, m_con.Inner)
            For n As Integer = 1 To markers
                Dim v As Object = m_params(n - 1).Value
                ' A parameter left as Nothing is sent as NULL in this stub, while the real OleDb
                ' provider rejects it as having no value and needs DBNull.Value.
                If v Is Nothing Then v = DBNull.Value
                cmd.Parameters.Add(New SqliteParameter("@p" & n, v))
            Next
            Return cmd
        End Function

        Public Function ExecuteNonQuery() As Integer
            Dim cmd As SqliteCommand = Build()
            If cmd Is Nothing Then Return 0
            Using cmd
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Dim cmd As SqliteCommand = Build()
            If cmd Is Nothing Then cmd = New SqliteCommand("SELECT 0 WHERE 0", m_con.Inner)
            Dim r As New OleDbDataReader(cmd.ExecuteReader(), cmd)
            m_con.TrackReader(r)
            Return r
        End Function

        Public Function ExecuteScalar() As Object
            Dim cmd As SqliteCommand = Build()
            If cmd Is Nothing Then Return Nothing
            Using cmd
                Return OleDbDataReader.JetValue(cmd.ExecuteScalar())
            End Using
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class OleDbParameter
        Public Property ParameterName() As String
        Public Property Value() As Object

        Public Sub New(ByVal name As String, ByVal value As Object)
            ParameterName = name
            Me.Value = value
        End Sub
    End Class

    ''' <summary>The command's parameters; Jet binds them by their order, not by name.</summary>
    Public Class OleDbParameterCollection
        Inherits Global.System.Collections.ObjectModel.Collection(Of OleDbParameter)

        Public Function AddWithValue(ByVal name As String, ByVal value As Object) As OleDbParameter
            Dim p As New OleDbParameter(name, value)
            Add(p)
            Return p
        End Function
    End Class

End Namespace
