' Stand-in for Microsoft Excel's automation object (ProgId "excel.application") and the
' Microsoft.Office.Interop.Excel types the program declares. Excel is a host program that can't
' be had here; the exports (frmJusoExcelEx, frmWeekly, frmMonthly) make it by CreateObject and
' the address import (frmJusoExcelim) reads a sheet through it. Only the members called are
' kept. Workbooks are real spreadsheet files read and written with NPOI (.xls as BIFF8, .xlsx
' as Office Open XML). Showing Excel (Visible = True) hands the workbooks to the user: the
' stand-in writes each workbook opened from a file back to that file.
Imports System.IO
Imports System.Runtime.InteropServices
Imports NPOI.SS.UserModel
Imports NPOI.SS.Util

Namespace Global.Microsoft.Office.Interop.Excel

    Public Class Application
        Private ReadOnly m_Workbooks As New Workbooks()
        Private m_Visible As Boolean

        Public ReadOnly Property Workbooks As Workbooks
            Get
                Return m_Workbooks
            End Get
        End Property

        Public Property Visible As Boolean
            Get
                Return m_Visible
            End Get
            Set(ByVal value As Boolean)
                m_Visible = value
                If value Then m_Workbooks.SaveAll()
            End Set
        End Property

        Public Sub Quit()
            m_Workbooks.CloseAll()
        End Sub

        ''' <summary>Kept only to be set: the stand-in asks nothing when it quits.</summary>
        Public Property DisplayAlerts As Boolean = True
    End Class

    <ProgId("excel.application"), ComVisible(True)>
    Public Class ApplicationClass
        Inherits Application
    End Class

    Public Class Workbooks
        Private ReadOnly m_List As New List(Of _Workbook)

        ''' <summary>A new workbook with one empty sheet; it has no file until it is saved.</summary>
        Public Function Add(Optional ByVal Template As Object = Nothing) As _Workbook
            Dim wb As New _Workbook(Me, New NPOI.HSSF.UserModel.HSSFWorkbook(), "")
            wb.Book.CreateSheet("Sheet1")
            m_List.Add(wb)
            Return wb
        End Function

        ''' <summary>Reads the file (.xls or .xlsx, told by its content).</summary>
        Public Function Open(ByVal Filename As String) As _Workbook
            Dim book As IWorkbook
            Using ms As New MemoryStream(File.ReadAllBytes(Filename))
                book = WorkbookFactory.Create(ms)
            End Using
            If book.NumberOfSheets = 0 Then book.CreateSheet("Sheet1")
            Dim wb As New _Workbook(Me, book, Filename)
            m_List.Add(wb)
            Return wb
        End Function

        Friend Sub SaveAll()
            For Each wb As _Workbook In m_List
                If wb.FullName <> "" Then wb.Save()
            Next
        End Sub

        Friend Sub CloseAll()
            m_List.Clear()
        End Sub

        Friend Sub Remove(ByVal wb As _Workbook)
            m_List.Remove(wb)
        End Sub
    End Class

    Public Class _Workbook
        Private ReadOnly m_Owner As Workbooks
        Friend ReadOnly Book As IWorkbook
        Private ReadOnly m_Sheets As Sheets
        Public ReadOnly FullName As String

        Friend Sub New(ByVal owner As Workbooks, ByVal book As IWorkbook, ByVal path As String)
            m_Owner = owner
            Me.Book = book
            FullName = path
            m_Sheets = New Sheets(Me)
        End Sub

        Public ReadOnly Property Worksheets As Sheets
            Get
                Return m_Sheets
            End Get
        End Property

        Public Sub Save()
            Using fs As New FileStream(FullName, FileMode.Create, FileAccess.Write)
                Book.Write(fs)
            End Using
        End Sub

        Public Sub Close(Optional ByVal SaveChanges As Object = False)
            If CBool(SaveChanges) AndAlso FullName <> "" Then Save()
            m_Owner.Remove(Me)
        End Sub
    End Class

    Public Class Sheets
        Private ReadOnly m_Book As _Workbook
        Private ReadOnly m_Made As New Dictionary(Of Integer, _Worksheet)

        Friend Sub New(ByVal book As _Workbook)
            m_Book = book
        End Sub

        ''' <summary>A sheet by its 1-based number or by its name.</summary>
        Default Public ReadOnly Property Item(ByVal Index As Object) As Object
            Get
                Dim i As Integer
                If TypeOf Index Is String Then
                    i = m_Book.Book.GetSheetIndex(CStr(Index))
                    If i < 0 Then Throw New COMException("Sheet not found: " & CStr(Index))
                Else
                    i = CInt(Index) - 1
                End If
                If Not m_Made.ContainsKey(i) Then m_Made(i) = New _Worksheet(m_Book.Book.GetSheetAt(i))
                Return m_Made(i)
            End Get
        End Property
    End Class

    Public Class _Worksheet
        Friend ReadOnly Sheet As ISheet
        Friend Active As Range

        Friend Sub New(ByVal sheet As ISheet)
            Me.Sheet = sheet
            Active = New Range(Me, 0, 0)
        End Sub

        ''' <summary>The cell at a 1-based row and column; setting it sets the cell's value.</summary>
        Public Property Cells(ByVal RowIndex As Object, ByVal ColumnIndex As Object) As Object
            Get
                Return New Range(Me, CInt(RowIndex) - 1, CInt(ColumnIndex) - 1)
            End Get
            Set(ByVal value As Object)
                Dim r As New Range(Me, CInt(RowIndex) - 1, CInt(ColumnIndex) - 1)
                r.Value = value
            End Set
        End Property

        ''' <summary>A cell by its A1 address.</summary>
        Public ReadOnly Property Range(ByVal Cell1 As Object, Optional ByVal Cell2 As Object = Nothing) As Range
            Get
                Dim ref As New CellReference(CStr(Cell1))
                Return New Range(Me, ref.Row, ref.Col)
            End Get
        End Property

        ''' <summary>Pastes the clipboard's text (tab-separated columns, one line a row) at the selected cell.</summary>
        Public Sub Paste()
            Dim lines() As String = Replace(System.Windows.Forms.Clipboard.GetText(), vbCrLf, vbLf).TrimEnd(ChrW(10)).Split(ChrW(10))
            For i As Integer = 0 To lines.Length - 1
                Dim cols() As String = lines(i).Split(ChrW(9))
                For j As Integer = 0 To cols.Length - 1
                    Dim r As New Range(Me, Active.Row + i, Active.Column + j)
                    r.Value = cols(j)
                Next
            Next
        End Sub
    End Class

    Public Class Range
        Private ReadOnly m_Sheet As _Worksheet
        Friend ReadOnly Row As Integer
        Friend ReadOnly Column As Integer

        Friend Sub New(ByVal sheet As _Worksheet, ByVal row As Integer, ByVal column As Integer)
            m_Sheet = sheet
            Me.Row = row
            Me.Column = column
        End Sub

        Private Function GetRow(ByVal make As Boolean) As IRow
            Dim r As IRow = m_Sheet.Sheet.GetRow(Row)
            If r Is Nothing AndAlso make Then r = m_Sheet.Sheet.CreateRow(Row)
            Return r
        End Function

        Public Property Value As Object
            Get
                Dim r As IRow = GetRow(False)
                If r Is Nothing Then Return Nothing
                Dim c As ICell = r.GetCell(Column)
                If c Is Nothing Then Return Nothing
                Dim t As CellType = c.CellType
                If t = CellType.Formula Then t = c.CachedFormulaResultType
                Select Case t
                    Case CellType.String : Return c.StringCellValue
                    Case CellType.Numeric
                        If DateUtil.IsCellDateFormatted(c) Then Return c.DateCellValue
                        Return c.NumericCellValue
                    Case CellType.Boolean : Return c.BooleanCellValue
                    Case Else : Return Nothing
                End Select
            End Get
            Set(ByVal value As Object)
                Dim c As ICell = GetRow(True).GetCell(Column, MissingCellPolicy.CREATE_NULL_AS_BLANK)
                If value Is Nothing OrElse IsDBNull(value) Then
                    c.SetBlank()
                ElseIf TypeOf value Is String Then
                    c.SetCellValue(CStr(value))
                ElseIf TypeOf value Is Boolean Then
                    c.SetCellValue(CBool(value))
                ElseIf TypeOf value Is Date Then
                    c.SetCellValue(CDate(value))
                ElseIf IsNumeric(value) Then
                    c.SetCellValue(CDbl(value))
                Else
                    c.SetCellValue(value.ToString())
                End If
            End Set
        End Property

        ''' <summary>The row's height in points.</summary>
        Public Property RowHeight As Object
            Get
                Return GetRow(True).HeightInPoints
            End Get
            Set(ByVal value As Object)
                GetRow(True).HeightInPoints = CSng(value)
            End Set
        End Property

        Public Function [Select]() As Object
            m_Sheet.Active = Me
            Return True
        End Function
    End Class

End Namespace
