' Stand-in for ADOX (Microsoft ADO Ext. for DDL and Security), the COM library that the data-file
' upgrades (frmMain.DbUpgrade20101001, .DbUpgrade20120701 and .DbUpgrades2013To2015) use to add
' tables, columns and keys and to rename columns. Jet and ADOX don't exist here: this does the same
' work on the SQLite file that the Jet connection string names (see stubs/OleDb), with the members
' the upgrades call.
Imports Mono.Data.Sqlite

Namespace Global.ADOX

    Public Enum DataTypeEnum
        adEmpty = 0
        adSmallInt = 2
        adInteger = 3
        adSingle = 4
        adDouble = 5
        adCurrency = 6
        adDate = 7
        adBoolean = 11
        adUnsignedTinyInt = 17
        adWChar = 130
        adVarWChar = 202
        adLongVarWChar = 203
    End Enum

    Public Enum KeyTypeEnum
        adKeyPrimary = 1
        adKeyForeign = 2
        adKeyUnique = 3
    End Enum

    ''' <summary>The tables of one data file; each change runs on its own short connection.</summary>
    Public Class Catalog
        Private m_path As String
        Private ReadOnly m_tables As Tables

        Public Sub New()
            m_tables = New Tables(Me)
        End Sub

        ''' <summary>
        ''' The getter returns the data file's path, while ADOX returns the Connection object.
        ''' </summary>
        Public Property ActiveConnection() As Object
            Get
                Return m_path
            End Get
            Set(ByVal value As Object)
                Dim path As String = Global.System.Data.OleDb.OleDbConnection.DataSourcePath(CStr(value))
                If Not IO.File.Exists(path) Then Throw New IO.FileNotFoundException("Could not find file '" & path & "'.", path)
                m_path = path
            End Set
        End Property

        Public Sub let_ActiveConnection(ByVal value As Object)
            ActiveConnection = value
        End Sub

        Public ReadOnly Property Tables() As Tables
            Get
                Return m_tables
            End Get
        End Property

        Friend Sub Execute(ByVal sql As String)
            If m_path Is Nothing Then Throw New InvalidOperationException("Operation is not allowed when the object is closed.")
            Using con As New SqliteConnection("Data Source=" & m_path & ";Version=3;")
                con.Open()
                Using cmd As New SqliteCommand(sql, con)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        End Sub

        Friend Function ColumnNames(ByVal table As String) As List(Of String)
            Dim names As New List(Of String)
            Using con As New SqliteConnection("Data Source=" & m_path & ";Version=3;")
                con.Open()
                Using cmd As New SqliteCommand("PRAGMA table_info(" & Quote(table) & ")", con)
                    Using r As SqliteDataReader = cmd.ExecuteReader()
                        While r.Read()
                            names.Add(CStr(r("name")))
                        End While
                    End Using
                End Using
            End Using
            Return names
        End Function

        Friend Shared Function Quote(ByVal name As String) As String
            Return """" & name.Replace("""", """""") & """"
        End Function

        ''' <summary>A column's SQLite definition; Jet's text compares without case, so does this.</summary>
        Friend Shared Function ColumnSql(ByVal col As Column, ByVal type As DataTypeEnum) As String
            Select Case type
                Case DataTypeEnum.adInteger, DataTypeEnum.adSmallInt, DataTypeEnum.adUnsignedTinyInt, DataTypeEnum.adBoolean
                    If CBool(col.Properties("Autoincrement")) Then Return Quote(col.Name) & " INTEGER PRIMARY KEY AUTOINCREMENT"
                    Return Quote(col.Name) & " INTEGER"
                Case DataTypeEnum.adSingle, DataTypeEnum.adDouble, DataTypeEnum.adCurrency
                    Return Quote(col.Name) & " DOUBLE"
                Case DataTypeEnum.adDate
                    Return Quote(col.Name) & " DATETIME"
                Case Else
                    ' DefinedSize is ignored, so text columns get no length limit, unlike Jet,
                    ' which holds a text column to its defined size.
                    Return Quote(col.Name) & " TEXT COLLATE NOCASE"
            End Select
        End Function
    End Class

    Public Class Tables
        Private ReadOnly m_cat As Catalog
        Private ReadOnly m_pending As New List(Of Table)

        Friend Sub New(ByVal cat As Catalog)
            m_cat = cat
        End Sub

        Default Public ReadOnly Property Item(ByVal name As String) As Table
            Get
                For Each t As Table In m_pending
                    If String.Compare(t.Name, name, True) = 0 Then Return t
                Next
                If m_cat.ColumnNames(name).Count = 0 Then Throw New IndexOutOfRangeException("Item cannot be found in the collection corresponding to the requested name or ordinal.")
                Return New Table(name, m_cat)
            End Get
        End Property

        ''' <summary>
        ''' Adds a table. SQLite can't hold a table without columns, so one appended empty is made
        ''' in the file with its first column.
        ''' </summary>
        Public Sub Append(ByVal item As Object)
            Dim t As Table = CType(item, Table)
            t.Attach(m_cat)
            If t.Columns.Count = 0 Then
                m_pending.Add(t)
            Else
                Dim defs As New List(Of String)
                For Each c As Column In t.Columns
                    defs.Add(Catalog.ColumnSql(c, c.Type))
                Next
                m_cat.Execute("CREATE TABLE " & Catalog.Quote(t.Name) & " (" & String.Join(", ", defs) & ")")
            End If
        End Sub

        Friend Sub Created(ByVal t As Table)
            m_pending.Remove(t)
        End Sub
    End Class

    Public Class Table
        Private m_cat As Catalog
        Private ReadOnly m_columns As Columns
        Private ReadOnly m_keys As Keys
        Friend Exists As Boolean

        Public Property Name() As String

        Public Sub New()
            m_columns = New Columns(Me)
            m_keys = New Keys(Me)
        End Sub

        Friend Sub New(ByVal name As String, ByVal cat As Catalog)
            Me.New()
            Me.Name = name
            m_cat = cat
            Exists = True
        End Sub

        Friend Sub Attach(ByVal cat As Catalog)
            m_cat = cat
        End Sub

        Friend ReadOnly Property Catalog() As Catalog
            Get
                Return m_cat
            End Get
        End Property

        Public ReadOnly Property Columns() As Columns
            Get
                Return m_columns
            End Get
        End Property

        Public ReadOnly Property Keys() As Keys
            Get
                Return m_keys
            End Get
        End Property
    End Class

    Public Class Columns
        Implements IEnumerable

        Private ReadOnly m_table As Table
        Private ReadOnly m_list As New List(Of Column)

        Friend Sub New(ByVal table As Table)
            m_table = table
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                If m_table.Exists Then Return m_table.Catalog.ColumnNames(m_table.Name).Count
                Return m_list.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal name As String) As Column
            Get
                If m_table.Exists Then
                    For Each n As String In m_table.Catalog.ColumnNames(m_table.Name)
                        If String.Compare(n, name, True) = 0 Then Return New Column(n, m_table)
                    Next
                Else
                    For Each c As Column In m_list
                        If String.Compare(c.Name, name, True) = 0 Then Return c
                    Next
                End If
                Throw New IndexOutOfRangeException("Item cannot be found in the collection corresponding to the requested name or ordinal.")
            End Get
        End Property

        ''' <summary>
        ''' Adds a column: a Column object keeps its own Type, a name takes the type given. On a
        ''' table in the file this is ALTER TABLE ADD COLUMN.
        ''' </summary>
        Public Sub Append(ByVal item As Object, Optional ByVal type As DataTypeEnum = DataTypeEnum.adVarWChar, Optional ByVal definedSize As Integer = 0)
            Dim col As Column = TryCast(item, Column)
            If col Is Nothing Then
                col = New Column()
                col.Name = CStr(item)
                col.Type = type
                col.DefinedSize = definedSize
            End If
            If m_table.Catalog Is Nothing Then
                m_list.Add(col)
            ElseIf m_table.Exists Then
                For Each n As String In m_table.Catalog.ColumnNames(m_table.Name)
                    If String.Compare(n, col.Name, True) = 0 Then Throw New InvalidOperationException("Field '" & col.Name & "' already exists in table '" & m_table.Name & "'.")
                Next
                m_table.Catalog.Execute("ALTER TABLE " & Catalog.Quote(m_table.Name) & " ADD COLUMN " & Catalog.ColumnSql(col, col.Type))
            Else
                m_table.Catalog.Execute("CREATE TABLE " & Catalog.Quote(m_table.Name) & " (" & Catalog.ColumnSql(col, col.Type) & ")")
                m_table.Exists = True
                m_table.Catalog.Tables.Created(m_table)
            End If
            col.Attach(m_table)
        End Sub

        ''' <summary>
        ''' Yields only columns appended while the table had no catalog, so a table read from the
        ''' file enumerates as empty, unlike ADOX, which lists all its columns.
        ''' </summary>
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return m_list.GetEnumerator()
        End Function
    End Class

    Public Class Column
        Private m_name As String
        Private m_table As Table
        Private ReadOnly m_props As New Properties

        Public Property Type() As DataTypeEnum = DataTypeEnum.adVarWChar
        Public Property DefinedSize() As Integer
        ''' <summary>
        ''' Setting ParentCatalog does nothing here; in ADOX it is what gives a new column provider
        ''' properties such as Autoincrement.
        ''' </summary>
        Public Property ParentCatalog() As Catalog

        Public Sub New()
        End Sub

        Friend Sub New(ByVal name As String, ByVal table As Table)
            m_name = name
            m_table = table
        End Sub

        Friend Sub Attach(ByVal table As Table)
            m_table = table
        End Sub

        ''' <summary>Renaming a column of a table in the file renames it there.</summary>
        Public Property Name() As String
            Get
                Return m_name
            End Get
            Set(ByVal value As String)
                If m_table IsNot Nothing AndAlso m_table.Exists AndAlso m_name IsNot Nothing Then
                    m_table.Catalog.Execute("ALTER TABLE " & Catalog.Quote(m_table.Name) & " RENAME COLUMN " & Catalog.Quote(m_name) & " TO " & Catalog.Quote(value))
                End If
                m_name = value
            End Set
        End Property

        Public ReadOnly Property Properties() As Properties
            Get
                Return m_props
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A column's provider properties. "Autoincrement" makes an AutoNumber; "Jet OLEDB:Allow Zero
    ''' Length" needs nothing here, as SQLite's text always takes ''.
    ''' </summary>
    Public Class Properties
        Private ReadOnly m_values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Default Public Property Item(ByVal name As String) As Object
            Get
                Dim v As Object = Nothing
                If m_values.TryGetValue(name, v) Then Return v
                ' A name that was never set reads as False here, while the ADOX Properties
                ' collection raises an error for a name it doesn't hold.
                Return False
            End Get
            Set(ByVal value As Object)
                m_values(name) = value
            End Set
        End Property
    End Class

    Public Class Keys
        Private ReadOnly m_table As Table

        Friend Sub New(ByVal table As Table)
            m_table = table
        End Sub

        ''' <summary>
        ''' A primary key on the AutoNumber column is already there (INTEGER PRIMARY KEY); another
        ''' key becomes a unique index, as SQLite adds no key to a table it has made.
        ''' </summary>
        Public Sub Append(ByVal item As Object, Optional ByVal type As KeyTypeEnum = KeyTypeEnum.adKeyPrimary, Optional ByVal relatedColumn As Object = Nothing, Optional ByVal relatedTable As String = "", Optional ByVal column As String = "")
            ' The type, related column, related table and column arguments and the key's own Type
            ' and RelatedTable are ignored, so a foreign key becomes a unique index here, not a
            ' relation as in ADOX.
            Dim k As Key = CType(item, Key)
            Dim cols As New List(Of String)
            For Each c As Column In k.Columns
                cols.Add(c.Name)
            Next
            If cols.Count = 0 Then Return
            Dim cat As Catalog = m_table.Catalog
            If cols.Count = 1 Then
                Using con As New SqliteConnection("Data Source=" & CStr(cat.ActiveConnection) & ";Version=3;")
                    con.Open()
                    Using cmd As New SqliteCommand("SELECT pk FROM pragma_table_info(" & Catalog.Quote(m_table.Name).Replace("""", "'") & ") WHERE name = @n", con)
                        cmd.Parameters.Add(New SqliteParameter("@n", cols(0)))
                        If Convert.ToInt64(cmd.ExecuteScalar()) = 1 Then Return
                    End Using
                End Using
            End If
            Dim quoted As New List(Of String)
            For Each n As String In cols
                quoted.Add(Catalog.Quote(n))
            Next
            cat.Execute("CREATE UNIQUE INDEX " & Catalog.Quote(m_table.Name & "_" & k.Name) & " ON " & Catalog.Quote(m_table.Name) & " (" & String.Join(", ", quoted) & ")")
        End Sub
    End Class

    Public Class Key
        Private ReadOnly m_columns As Columns

        Public Property Name() As String
        Public Property Type() As KeyTypeEnum = KeyTypeEnum.adKeyPrimary
        Public Property RelatedTable() As String

        Public Sub New()
            m_columns = New Columns(New Table())
        End Sub

        Public ReadOnly Property Columns() As Columns
            Get
                Return m_columns
            End Get
        End Property
    End Class

    Public Class Index
        Public Property Name() As String
        Public Property PrimaryKey() As Boolean
        Public Property Unique() As Boolean
    End Class

End Namespace
