' Stand-in for Microsoft.Reporting.WinForms (the report viewer control that frmReport shows its
' reports in, local mode). The report viewer is a renderer that can't be had here, so this plain
' stand-in shows what a report is given: the report file's name, its parameters, and the rows of
' each data source in a grid. The .rdlc layout is not read.
Imports System.Collections.ObjectModel

Namespace Global.Microsoft.Reporting.WinForms

    Public Enum ProcessingMode
        Local
        Remote
    End Enum

    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object

        Public Sub New()
        End Sub

        Public Sub New(ByVal name As String, ByVal dataSourceValue As Object)
            Me.Name = name
            Me.Value = dataSourceValue
        End Sub
    End Class

    Public Class ReportDataSourceCollection
        Inherits Collection(Of ReportDataSource)

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As ReportDataSource
            Get
                For Each ds As ReportDataSource In Me
                    If String.Equals(ds.Name, name, StringComparison.OrdinalIgnoreCase) Then Return ds
                Next
                Return Nothing
            End Get
        End Property
    End Class

    Public Class ReportParameter
        Public Property Name As String
        Public ReadOnly Property Values As New Specialized.StringCollection()
        Public Property Visible As Boolean = True

        Public Sub New()
        End Sub

        Public Sub New(ByVal name As String, ByVal value As String)
            Me.New(name, value, True)
        End Sub

        Public Sub New(ByVal name As String, ByVal value As String, ByVal visible As Boolean)
            Me.Name = name
            Me.Values.Add(value)
            Me.Visible = visible
        End Sub
    End Class

    Public Class LocalReport
        Public Property ReportPath As String
        Public Property ReportEmbeddedResource As String
        Public ReadOnly Property DataSources As New ReportDataSourceCollection()
        Friend ReadOnly m_Params As New List(Of ReportParameter)

        ''' <summary>
        ''' This accepts any parameter name, and a later parameter whose Name equals an earlier
        ''' one's (case-sensitive) replaces it; the real LocalReport.SetParameters throws for a
        ''' parameter the report definition does not declare.
        ''' </summary>
        Public Sub SetParameters(ByVal parameters As IEnumerable(Of ReportParameter))
            For Each p As ReportParameter In parameters
                m_Params.RemoveAll(Function(x) x.Name = p.Name)
                m_Params.Add(p)
            Next
        End Sub

        Public Sub SetParameters(ByVal parameter As ReportParameter)
            SetParameters({parameter})
        End Sub
    End Class

    Public Class ReportViewer
        Inherits UserControl

        Private ReadOnly lblHead As New Label()
        Private ReadOnly grdRows As New DataGridView()
        Private m_Local As New LocalReport()

        Public Property ProcessingMode As ProcessingMode = ProcessingMode.Local

        Public ReadOnly Property LocalReport As LocalReport
            Get
                Return m_Local
            End Get
        End Property

        Public Sub New()
            lblHead.Dock = DockStyle.Top
            lblHead.AutoSize = False
            lblHead.Height = 64
            lblHead.Name = "lblHead"
            grdRows.Dock = DockStyle.Fill
            grdRows.Name = "grdRows"
            grdRows.ReadOnly = True
            grdRows.AllowUserToAddRows = False
            grdRows.AllowUserToDeleteRows = False
            Controls.Add(grdRows)
            Controls.Add(lblHead)
        End Sub

        ''' <summary>Drops the report file, data sources and parameters.</summary>
        Public Sub Reset()
            m_Local = New LocalReport()
            grdRows.DataSource = Nothing
            lblHead.Text = ""
        End Sub

        ''' <summary>Shows the report: its file name and parameters above, the first data source's rows below.</summary>
        Public Sub RefreshReport()
            Dim head As New Text.StringBuilder()
            Dim strName As String = If(m_Local.ReportPath, m_Local.ReportEmbeddedResource)
            If strName IsNot Nothing Then head.Append(System.IO.Path.GetFileName(strName.Replace("\"c, "/"c)))
            For Each p As ReportParameter In m_Local.m_Params
                head.Append(If(head.Length > 0, vbCrLf, "")).Append(p.Name).Append(": ")
                For Each v As String In p.Values
                    head.Append(v)
                Next
            Next
            lblHead.Text = head.ToString()
            ' Only the first data source is bound to the grid, and any others in DataSources are
            ' not shown, unlike the real viewer, which renders every data source the report uses.
            grdRows.DataSource = If(m_Local.DataSources.Count > 0, m_Local.DataSources(0).Value, Nothing)
            grdRows.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
        End Sub
    End Class

End Namespace
