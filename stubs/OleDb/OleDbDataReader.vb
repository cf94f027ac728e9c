' Part of the OleDb stand-in (see OleDbConnection.vb): a reader over SQLite's, giving values the
' way Jet's provider gives them to the callers: Jet's Long (the AutoNumber ids, counts, the integer
' columns) is an Integer, text is a String, an empty field is DBNull.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' The typed getters below convert GetValue's result with VB's CStr, CInt, CDate and the like,
    ''' so a value of another type is converted here (a number read by GetString, numeric text read
    ''' by GetInt32), whereas OleDb's own OleDbDataReader throws InvalidCastException when the
    ''' column's type does not match the getter.
    ''' </summary>
    Public Class OleDbDataReader
        Inherits Common.DbDataReader

        Private ReadOnly m_inner As SqliteDataReader
        Private ReadOnly m_cmd As SqliteCommand

        Friend Sub New(ByVal inner As SqliteDataReader, ByVal cmd As SqliteCommand)
            m_inner = inner
            m_cmd = cmd
        End Sub

        ''' <summary>SQLite's 64-bit integers as Jet's Long when they fit.</summary>
        Friend Shared Function JetValue(ByVal v As Object) As Object
            If TypeOf v Is Long Then
                Dim n As Long = CLng(v)
                If n >= Integer.MinValue AndAlso n <= Integer.MaxValue Then Return CInt(n)
            End If
            Return v
        End Function

        Public Overrides Function GetValue(ByVal ordinal As Integer) As Object
            Return JetValue(m_inner.GetValue(ordinal))
        End Function

        Default Public Overrides ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return GetValue(ordinal)
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return GetValue(GetOrdinal(name))
            End Get
        End Property

        Public Overrides Function GetFieldType(ByVal ordinal As Integer) As Type
            Dim t As Type = m_inner.GetFieldType(ordinal)
            If t Is GetType(Long) Then Return GetType(Integer)
            Return t
        End Function

        Public Overrides Function Read() As Boolean
            Return m_inner.Read()
        End Function

        Public Overrides Sub Close()
            If m_inner.IsClosed Then Return
            m_inner.Close()
            m_cmd.Dispose()
        End Sub

        Public Overrides ReadOnly Property IsClosed() As Boolean
            Get
                Return m_inner.IsClosed
            End Get
        End Property

        Public Overrides ReadOnly Property FieldCount() As Integer
            Get
                Return m_inner.FieldCount
            End Get
        End Property

        Public Overrides ReadOnly Property HasRows() As Boolean
            Get
                Return m_inner.HasRows
            End Get
        End Property

        Public Overrides ReadOnly Property RecordsAffected() As Integer
            Get
                Return m_inner.RecordsAffected
            End Get
        End Property

        Public Overrides ReadOnly Property Depth() As Integer
            Get
                Return 0
            End Get
        End Property

        Public Overrides Function NextResult() As Boolean
            Return m_inner.NextResult()
        End Function

        Public Overrides Function GetName(ByVal ordinal As Integer) As String
            Return m_inner.GetName(ordinal)
        End Function

        Public Overrides Function GetOrdinal(ByVal name As String) As Integer
            Return m_inner.GetOrdinal(name)
        End Function

        Public Overrides Function GetDataTypeName(ByVal ordinal As Integer) As String
            Return m_inner.GetDataTypeName(ordinal)
        End Function

        Public Overrides Function IsDBNull(ByVal ordinal As Integer) As Boolean
            Return m_inner.IsDBNull(ordinal)
        End Function

        Public Overrides Function GetValues(ByVal values() As Object) As Integer
            Dim n As Integer = Math.Min(values.Length, FieldCount)
            For i As Integer = 0 To n - 1
                values(i) = GetValue(i)
            Next
            Return n
        End Function

        Public Overrides Function GetString(ByVal ordinal As Integer) As String
            Return CStr(GetValue(ordinal))
        End Function

        Public Overrides Function GetInt32(ByVal ordinal As Integer) As Integer
            Return CInt(GetValue(ordinal))
        End Function

        Public Overrides Function GetInt16(ByVal ordinal As Integer) As Short
            Return CShort(GetValue(ordinal))
        End Function

        Public Overrides Function GetInt64(ByVal ordinal As Integer) As Long
            Return CLng(GetValue(ordinal))
        End Function

        Public Overrides Function GetBoolean(ByVal ordinal As Integer) As Boolean
            Return CBool(GetValue(ordinal))
        End Function

        Public Overrides Function GetByte(ByVal ordinal As Integer) As Byte
            Return CByte(GetValue(ordinal))
        End Function

        Public Overrides Function GetChar(ByVal ordinal As Integer) As Char
            Return CChar(GetValue(ordinal))
        End Function

        Public Overrides Function GetDateTime(ByVal ordinal As Integer) As Date
            Return CDate(GetValue(ordinal))
        End Function

        Public Overrides Function GetDecimal(ByVal ordinal As Integer) As Decimal
            Return CDec(GetValue(ordinal))
        End Function

        Public Overrides Function GetDouble(ByVal ordinal As Integer) As Double
            Return CDbl(GetValue(ordinal))
        End Function

        Public Overrides Function GetFloat(ByVal ordinal As Integer) As Single
            Return CSng(GetValue(ordinal))
        End Function

        Public Overrides Function GetGuid(ByVal ordinal As Integer) As Guid
            Return m_inner.GetGuid(ordinal)
        End Function

        Public Overrides Function GetBytes(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Byte, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Return m_inner.GetBytes(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetChars(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Char, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Return m_inner.GetChars(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetSchemaTable() As DataTable
            Return m_inner.GetSchemaTable()
        End Function

        Public Overrides Function GetEnumerator() As IEnumerator
            Return New Common.DbEnumerator(Me)
        End Function
    End Class

    ''' <summary>Fills a DataSet from a select command, as the program's views and reports do.</summary>
    Public Class OleDbDataAdapter
        Implements IDisposable

        Public Property SelectCommand() As OleDbCommand

        Public Sub New()
        End Sub

        Public Function Fill(ByVal dataSet As DataSet) As Integer
            Return Fill(dataSet, "Table")
        End Function

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            If Not dataSet.Tables.Contains(srcTable) Then dataSet.Tables.Add(srcTable)
            Return Fill(dataSet.Tables(srcTable))
        End Function

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Dim n As Integer = 0
            Using r As OleDbDataReader = SelectCommand.ExecuteReader()
                Dim map(r.FieldCount - 1) As Integer
                For i As Integer = 0 To r.FieldCount - 1
                    Dim name As String = r.GetName(i)
                    If Not dataTable.Columns.Contains(name) Then dataTable.Columns.Add(name, r.GetFieldType(i))
                    map(i) = dataTable.Columns.IndexOf(name)
                Next
                Dim vals(r.FieldCount - 1) As Object
                While r.Read()
                    r.GetValues(vals)
                    Dim row As DataRow = dataTable.NewRow()
                    For i As Integer = 0 To vals.Length - 1
                        row(map(i)) = vals(i)
                    Next
                    dataTable.Rows.Add(row)
                    n += 1
                End While
            End Using
            Return n
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace
