' Stand-in for Word's automation object (ProgId "Word.Application"), which frmFind's Word export
' makes by CreateObject. Word is a host program that can't be had here; this stand-in keeps
' the called members only (Documents.Add, Selection.TypeText / TypeParagraph, Tables.Add,
' Table.Cell(r, c).Range.Text, Document.SaveAs, Visible) and writes a real .docx file with
' NPOI's XWPF.
Imports System.IO
Imports System.Runtime.InteropServices
Imports NPOI.XWPF.UserModel

Namespace Global.Microsoft.Office.Interop.Word

    <ProgId("Word.Application"), ComVisible(True)>
    Public Class Application
        Public Property Visible As Boolean
        Public ReadOnly Property Documents As Documents
        Private ReadOnly m_Selection As New Selection(Me)

        Public Sub New()
            Documents = New Documents(Me)
        End Sub

        ''' <summary>Types at the end of the active (last added) document.</summary>
        Public ReadOnly Property Selection As Selection
            Get
                Return m_Selection
            End Get
        End Property

        Friend ReadOnly Property ActiveDocument As Document
            Get
                If Documents.Count = 0 Then Return Nothing
                Return Documents.Item(Documents.Count)
            End Get
        End Property
    End Class

    Public Class Documents
        Private ReadOnly m_App As Application
        Private ReadOnly m_Docs As New List(Of Document)

        Friend Sub New(ByVal app As Application)
            m_App = app
        End Sub

        Public Function Add() As Document
            Dim d As New Document()
            m_Docs.Add(d)
            Return d
        End Function

        Friend ReadOnly Property Count As Integer
            Get
                Return m_Docs.Count
            End Get
        End Property

        ''' <summary>1-based, as Word counts.</summary>
        Default Friend ReadOnly Property Item(ByVal index As Integer) As Document
            Get
                Return m_Docs(index - 1)
            End Get
        End Property
    End Class

    ''' <summary>A document is a list of blocks: paragraphs (String) and tables (Table).</summary>
    Public Class Document
        Friend ReadOnly Blocks As New List(Of Object)
        Friend ReadOnly Current As New Text.StringBuilder()
        Public ReadOnly Property Tables As Tables

        Public Sub New()
            Tables = New Tables(Me)
        End Sub

        Friend Sub EndParagraph()
            Blocks.Add(Current.ToString())
            Current.Clear()
        End Sub

        ''' <summary>Writes the document as Office Open XML (.docx).</summary>
        Public Sub SaveAs(ByVal FileName As String)
            Dim doc As New XWPFDocument()
            Dim all As New List(Of Object)(Blocks)
            If Current.Length > 0 Then all.Add(Current.ToString())
            For Each b As Object In all
                If TypeOf b Is Table Then
                    Dim t As Table = CType(b, Table)
                    Dim xt As XWPFTable = doc.CreateTable(t.Rows, t.Columns)
                    For r As Integer = 1 To t.Rows
                        For c As Integer = 1 To t.Columns
                            SetLines(xt.GetRow(r - 1).GetCell(c - 1).Paragraphs(0), t.Cell(r, c).Range.Text)
                        Next
                    Next
                Else
                    SetLines(doc.CreateParagraph(), CStr(b))
                End If
            Next
            Using fs As New FileStream(FileName, FileMode.Create, FileAccess.Write)
                doc.Write(fs)
            End Using
        End Sub

        ''' <summary>Line breaks inside a paragraph or cell become breaks of the run.</summary>
        Private Shared Sub SetLines(ByVal p As XWPFParagraph, ByVal s As String)
            Dim run As XWPFRun = p.CreateRun()
            Dim lines() As String = If(s, "").Replace(vbCrLf, vbLf).Replace(vbCr, vbLf).Split(CChar(vbLf))
            For i As Integer = 0 To lines.Length - 1
                If i > 0 Then run.AddBreak()
                run.AppendText(lines(i))
            Next
        End Sub
    End Class

    Public Class Selection
        Private ReadOnly m_App As Application

        Friend Sub New(ByVal app As Application)
            m_App = app
        End Sub

        Public Sub TypeText(ByVal Text As String)
            m_App.ActiveDocument.Current.Append(Text)
        End Sub

        Public Sub TypeParagraph()
            m_App.ActiveDocument.EndParagraph()
        End Sub

        ''' <summary>The end of the active document, where Tables.Add puts a table.</summary>
        Public ReadOnly Property Range As Range
            Get
                Return New Range(m_App.ActiveDocument)
            End Get
        End Property
    End Class

    Public Class Range
        Friend ReadOnly Doc As Document
        Public Property Text As String = ""

        Friend Sub New(ByVal d As Document)
            Doc = d
        End Sub
    End Class

    Public Class Tables
        Private ReadOnly m_Doc As Document

        Friend Sub New(ByVal d As Document)
            m_Doc = d
        End Sub

        ''' <summary>Adds a table at the end of the document; typed text goes on after it.</summary>
        Public Function Add(ByVal Range As Range, ByVal NumRows As Integer, ByVal NumColumns As Integer) As Table
            If m_Doc.Current.Length > 0 Then m_Doc.EndParagraph()
            Dim t As New Table(NumRows, NumColumns)
            m_Doc.Blocks.Add(t)
            Return t
        End Function
    End Class

    Public Class Table
        Friend ReadOnly Property Rows As Integer
        Friend ReadOnly Property Columns As Integer
        Private ReadOnly m_Cells(,) As Cell

        Friend Sub New(ByVal r As Integer, ByVal c As Integer)
            Rows = r : Columns = c
            ReDim m_Cells(r - 1, c - 1)
            For i As Integer = 0 To r - 1
                For j As Integer = 0 To c - 1
                    m_Cells(i, j) = New Cell()
                Next
            Next
        End Sub

        ''' <summary>1-based row and column, as Word counts.</summary>
        Public Function Cell(ByVal Row As Integer, ByVal Column As Integer) As Cell
            Return m_Cells(Row - 1, Column - 1)
        End Function
    End Class

    Public Class Cell
        Public ReadOnly Property Range As New Range(Nothing)
    End Class

End Namespace
