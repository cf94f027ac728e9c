' Part of the OleDb stand-in (see OleDbConnection.vb): the Jet SQL that the program's queries use,
' given to SQLite. Functions that SQLite lacks (str, mid, left, right, val) are registered on every
' connection with Jet's results; only syntax that SQLite can't parse is rewritten here, at the
' command, so the program's SQL stays as written.
Imports Mono.Data.Sqlite
Imports System.Text

Namespace Global.System.Data.OleDb

    Friend NotInheritable Class JetSql

        ''' <summary>
        ''' Jet SQL to SQLite SQL. Returns Nothing for a statement SQLite has no need of (ALTER COLUMN
        ''' only widens a text column; SQLite's text has no width). Parameter markers (? or @name) are
        ''' bound by position, as Jet does: the n-th marker becomes @p{n}.
        ''' </summary>
        Public Shared Function Translate(ByVal sql As String, ByRef markerCount As Integer) As String
            markerCount = 0
            If RegularExpressions.Regex.IsMatch(sql, "^\s*ALTER\s+TABLE\s+\S+\s+ALTER\s+COLUMN\s", RegularExpressions.RegexOptions.IgnoreCase) Then Return Nothing
            Dim sb As New StringBuilder(sql.Length + 16)
            Dim i As Integer = 0
            While i < sql.Length
                Dim c As Char = sql(i)
                If c = "'"c OrElse c = """"c Then
                    ' A literal, with its doubled quotes, goes through as it is.
                    Dim j As Integer = i + 1
                    While j < sql.Length
                        If sql(j) = c Then
                            If j + 1 < sql.Length AndAlso sql(j + 1) = c Then j += 2 : Continue While
                            Exit While
                        End If
                        j += 1
                    End While
                    j = Math.Min(j, sql.Length - 1)
                    sb.Append(sql, i, j - i + 1)
                    i = j + 1
                ElseIf c = "["c Then
                    Dim j As Integer = sql.IndexOf("]"c, i)
                    If j < 0 Then j = sql.Length - 1
                    sb.Append(sql, i, j - i + 1)
                    i = j + 1
                ElseIf c = "@"c AndAlso i + 1 < sql.Length AndAlso sql(i + 1) = "@"c Then
                    Dim word As String = ReadWord(sql, i + 2)
                    If String.Compare(word, "IDENTITY", True) = 0 Then
                        sb.Append("last_insert_rowid()")
                    Else
                        sb.Append("@@").Append(word)
                    End If
                    i += 2 + word.Length
                ElseIf c = "?"c OrElse (c = "@"c AndAlso i + 1 < sql.Length AndAlso IsWordChar(sql(i + 1))) Then
                    markerCount += 1
                    sb.Append("@p").Append(markerCount)
                    i += 1
                    If c = "@"c Then i += ReadWord(sql, i).Length
                ElseIf IsWordChar(c) Then
                    Dim word As String = ReadWord(sql, i)
                    Dim k As Integer = i + word.Length
                    While k < sql.Length AndAlso Char.IsWhiteSpace(sql(k))
                        k += 1
                    End While
                    Dim isCall As Boolean = k < sql.Length AndAlso sql(k) = "("c AndAlso (i = 0 OrElse sql(i - 1) <> "."c)
                    ' LEFT and RIGHT are join words to SQLite, so their calls take other names.
                    If isCall AndAlso (String.Compare(word, "left", True) = 0 OrElse String.Compare(word, "right", True) = 0) Then
                        sb.Append("jet_").Append(word.ToLowerInvariant())
                    Else
                        sb.Append(word)
                    End If
                    i += word.Length
                Else
                    sb.Append(c)
                    i += 1
                End If
            End While
            Return sb.ToString()
        End Function

        Private Shared Function IsWordChar(ByVal c As Char) As Boolean
            Return Char.IsLetterOrDigit(c) OrElse c = "_"c
        End Function

        Private Shared Function ReadWord(ByVal s As String, ByVal start As Integer) As String
            Dim j As Integer = start
            While j < s.Length AndAlso IsWordChar(s(j))
                j += 1
            End While
            Return s.Substring(start, j - start)
        End Function
    End Class

    ''' <summary>The Jet functions the queries call that SQLite doesn't have, with Jet's results.</summary>
    Friend NotInheritable Class JetFunctions
        Private Shared s_done As Boolean

        Public Shared Sub Register()
            If s_done Then Return
            s_done = True
            SqliteFunction.RegisterFunction(GetType(JetStr))
            SqliteFunction.RegisterFunction(GetType(JetMid))
            SqliteFunction.RegisterFunction(GetType(JetLeft))
            SqliteFunction.RegisterFunction(GetType(JetRight))
            SqliteFunction.RegisterFunction(GetType(JetVal))
        End Sub

        Friend Shared Function IsNull(ByVal v As Object) As Boolean
            Return v Is Nothing OrElse TypeOf v Is DBNull
        End Function
    End Class

    ''' <summary>str(n): the number as text with a leading space when not negative (" 5").</summary>
    <SqliteFunction(Name:="str", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class JetStr
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If JetFunctions.IsNull(args(0)) Then Return DBNull.Value
            ' Jet turns a number held as text into the number first.
            Dim d As Double
            If TypeOf args(0) Is String Then
                If Not Double.TryParse(CStr(args(0)), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, d) Then Return args(0)
                Return Microsoft.VisualBasic.Conversion.Str(d)
            End If
            Return Microsoft.VisualBasic.Conversion.Str(args(0))
        End Function
    End Class

    ''' <summary>mid(s, start[, length]), 1-based.</summary>
    <SqliteFunction(Name:="mid", Arguments:=-1, FuncType:=FunctionType.Scalar)>
    Friend Class JetMid
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If JetFunctions.IsNull(args(0)) Then Return DBNull.Value
            If args.Length < 3 OrElse JetFunctions.IsNull(args(2)) Then Return Microsoft.VisualBasic.Strings.Mid(CStr(args(0)), CInt(args(1)))
            Return Microsoft.VisualBasic.Strings.Mid(CStr(args(0)), CInt(args(1)), CInt(args(2)))
        End Function
    End Class

    <SqliteFunction(Name:="jet_left", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend Class JetLeft
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If JetFunctions.IsNull(args(0)) Then Return DBNull.Value
            Return Microsoft.VisualBasic.Strings.Left(CStr(args(0)), CInt(args(1)))
        End Function
    End Class

    <SqliteFunction(Name:="jet_right", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend Class JetRight
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If JetFunctions.IsNull(args(0)) Then Return DBNull.Value
            Return Microsoft.VisualBasic.Strings.Right(CStr(args(0)), CInt(args(1)))
        End Function
    End Class

    ''' <summary>val(s): the number at the start of the text, 0 when there is none.</summary>
    <SqliteFunction(Name:="val", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class JetVal
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If JetFunctions.IsNull(args(0)) Then Return DBNull.Value
            Return Microsoft.VisualBasic.Conversion.Val(CStr(args(0)))
        End Function
    End Class

End Namespace
