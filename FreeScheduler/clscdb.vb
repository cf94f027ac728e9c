' Wraps one OleDb connection, opened when the object is created and held until Close, and runs
' every command through it. Readers are returned open, so the caller must close them. GetDataView
' instead fills a DataSet and returns a view over that detached copy.
Imports System.Data.OleDb

Public Class clscdb
    Private m_con As OleDbConnection

    Public Sub New(ByVal strPath As String)
        m_con = New OleDbConnection(strPath)
        ' Opens immediately, so a bad connection string fails in the constructor.
        Me.m_con.Open()
    End Sub

    Public Sub Close()
        Me.m_con.Close()
    End Sub

    Public Function ExecuteNonQuery(ByVal strCmd As String) As Integer
        Dim cmd As OleDbCommand = New OleDbCommand(strCmd, Me.m_con)

        Return cmd.ExecuteNonQuery()
    End Function

    Public Function ExecuteReader(ByVal strCmd As String) As OleDbDataReader
        Dim cmd As OleDbCommand = New OleDbCommand(strCmd, Me.m_con)
        ' The reader stays open on the shared connection until the caller closes it.
        Return cmd.ExecuteReader
    End Function

    ''' <summary>
    ''' Does the same as ExecuteReader: a new command on the shared connection, returning an open
    ''' reader.
    ''' </summary>
    Public Function ExecuteReader2(ByVal strCmd As String) As OleDbDataReader
        Dim cmd As New OleDbCommand(strCmd, m_con)
        Return cmd.ExecuteReader
    End Function

    Public Function ExecuteReader3(ByVal strCmd As String) As OleDbDataReader
        Dim cmd As New OleDbCommand(strCmd, m_con)
        Return cmd.ExecuteReader
    End Function


    ''' <summary>
    ''' A command on this object's connection, for SQL that takes its values as parameters. It runs
    ''' on the same connection as the readers the views keep open, so its writes are not locked out.
    ''' </summary>
    Public Function CreateCommand(ByVal strCmd As String) As OleDbCommand
        Return New OleDbCommand(strCmd, Me.m_con)
    End Function

    Public Function ExecuteScalar(ByVal strCmd As String) As Object
        Dim cmd As OleDbCommand = New OleDbCommand(strCmd, Me.m_con)
        ' Returns the first column of the first row, or Nothing when the query yields no rows.
        Return cmd.ExecuteScalar()
    End Function

    Public Function GetDataView(ByVal strCmd As String, ByVal strTableName As String) As DataView
        Dim adapter As OleDbDataAdapter = New OleDbDataAdapter
        adapter.SelectCommand = New OleDbCommand(strCmd, Me.m_con)

        Dim ds As DataSet = New DataSet
        ' The connection is already open, so Fill uses it and leaves it open.
        adapter.Fill(ds, strTableName)

        Dim dv As DataView = New DataView(ds.Tables(strTableName))
        Return dv
    End Function

End Class
