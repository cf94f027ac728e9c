''' <summary>
''' Shows the result of a caller-supplied SQL query as a local RDLC report in a modal dialog. Show
''' stores the query, the two titles and the report file name, then opens the dialog. Its Load event
''' runs rptView, which fills a DataSet through m_strConn and loads the named .rdlc file from the
''' startup folder. It binds the first table and sets the title and print-date parameters. The
''' Redisplay button reruns rptView with the current title boxes, and closing the form disposes it.
''' </summary>
Public Class frmReport
    Dim Memo_Sp_Load As Boolean = False
    Dim RepName, strQuery As String

    ''' <summary>
    ''' The fields must be set before ShowDialog, because the Load event triggered by ShowDialog
    ''' reads them immediately in rptView.
    ''' </summary>
    Public Sub Show(ByVal parent As System.Windows.Forms.IWin32Window, ByVal imQuery As String, ByVal imtitle1 As String, ByVal imtitle2 As String, ByVal imrepname As String)
        txtTitle1.Text = imtitle1 : txtTitle2.Text = imtitle2 : RepName = imrepname
        strQuery = imQuery
        Me.ShowDialog(parent)
    End Sub

    Private Sub frmReport_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Me.Dispose()
    End Sub

    Private Sub frmReport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rptView()
    End Sub

    Private Sub rptView()
        Dim strSql As String                                         '검색조건을 사용하여 바인딩하고자 할경우
        Dim DS As New DataSet
        Dim adp As New OleDb.OleDbDataAdapter
        Dim sqlcmd As OleDb.OleDbCommand
        Dim sqlcon As OleDb.OleDbConnection

        strSql = strQuery
        sqlcon = New OleDb.OleDbConnection(m_strConn)
        Try
            sqlcon.Open()
            sqlcmd = New OleDb.OleDbCommand
            sqlcmd.CommandText = strSql
            sqlcmd.Connection = sqlcon


            Dim s_date As String
            s_date = Format(Now, "yyyy/MM/dd")

            adp.SelectCommand = sqlcmd
            adp.Fill(DS)
            ' Reset discards the earlier report and its data sources, so a rerun from btnRedisplay
            ' does not add a second DataSet1 entry.
            ReportViewer1.Reset()   'If Replace Report    Then add
            ReportViewer1.ProcessingMode = Microsoft.Reporting.WinForms.ProcessingMode.Local
            ReportViewer1.LocalReport.ReportPath = Application.StartupPath & "\" & RepName   '불러올 rdlc 파일의 전체경로+파일명
            ' Only the first result table is bound, under the name DataSet1, which the .rdlc file
            ' must use for its data.
            ReportViewer1.LocalReport.DataSources.Add(New Microsoft.Reporting.WinForms.ReportDataSource("DataSet1", DS.Tables(0)))

            ' RptLabel1.rdlc gets no parameters; every other report must declare juTitle, buTitle
            ' and PrintDate, or SetParameters fails.
            If RepName <> "RptLabel1.rdlc" Then
                Dim rptParams(2) As Microsoft.Reporting.WinForms.ReportParameter       'This is the Leading Information
                rptParams(0) = New Microsoft.Reporting.WinForms.ReportParameter("juTitle", txtTitle1.Text, False)
                rptParams(1) = New Microsoft.Reporting.WinForms.ReportParameter("buTitle", txtTitle2.Text, False)
                rptParams(2) = New Microsoft.Reporting.WinForms.ReportParameter("PrintDate", "출력일자 : " & s_date, False)
                ReportViewer1.LocalReport.SetParameters(rptParams)
            End If
            ReportViewer1.RefreshReport()
        Finally
            If sqlcmd IsNot Nothing Then sqlcmd.Dispose()
            sqlcon.Close()
            adp.Dispose()
        End Try
    End Sub

    Private Sub frmReport_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ReportViewer1.Width = Me.Width
        ' The viewer keeps the full form width and the form height minus a fixed 89 pixels.
        ReportViewer1.Height = Me.Height - 89
    End Sub

    Private Sub btnRedisplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRedisplay.Click
        ' The report is rebuilt with the current title text boxes, so edited titles appear without
        ' reopening the form.
        rptView()
    End Sub
End Class
