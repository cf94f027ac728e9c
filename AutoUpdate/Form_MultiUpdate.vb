Imports System.IO
Imports System.Windows.Forms

''' <summary>
''' Form that lists the files in Starter.UpdateFileList and downloads them one after another. Each
''' completion event starts the next download, using the shared index intFileNo.
''' </summary>
Public Class Form_MultiUpdate
    Inherits SkinSingleForm

    ''' <summary>
    ''' Set while an async download is running. DownLoad treats a true value as a request to cancel
    ''' rather than to start.
    ''' </summary>
    Private isBusy As Boolean
    ''' <summary>
    ''' Index into strFileList of the file being downloaded. The completion, failure and progress
    ''' handlers all read it.
    ''' </summary>
    Private intFileNo As Integer
    ''' <summary>
    ''' Snapshot of the UpdateFileList keys taken when the update starts, so files are processed in
    ''' key enumeration order.
    ''' </summary>
    Private strFileList() As String
    ''' <summary>
    ''' Bytes of files already completed. This is added to the current file's BytesReceived to drive
    ''' the overall progress bar.
    ''' </summary>
    Private lngTotalFileSize As Long
    ''' <summary>
    ''' Created in code and placed on PanelMenu during Load, where it is set to checked.
    ''' </summary>
    Dim MyCheck As New CheckBox

    Private Sub Form_MultiUpdate_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' If the box is still checked at close, a page is opened through Explorer, whatever the
        ' dialog result.
        If (MyCheck.Checked = True) Then

            Dim Address As String = "http://www.belmetra.example/ver/fsverpage.php"
            Process.Start("explorer.exe", Address)

        End If

    End Sub

    Private Sub Form_Update1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = "프리스케줄러 자동업데이트"
        Me.ParentCaption = Me.Text

        Me.PictureBoxMinVisible = False
        Me.PictureBoxMaxVisible = False
        Me.PictureBoxMdiVisible = False

        Size = New Size(400, 400)
        proSingle.Maximum = 100
        proSingle.Value = 0
        proTotal.Value = 0
        lblFileSize.Text = "0%"
        lblTotalSzie.Text = "0%"
        Dim strKey As String
        Dim intNo As Integer = 0
        ' Each entry becomes a row keyed by its dictionary key, holding a 1-based number, the name
        ' without its last extension, the length and a waiting status. proTotal.Maximum sums all
        ' lengths, so overall progress is measured in bytes.
        For Each strKey In Starter.UpdateFileList.Keys
            intNo = intNo + 1
            lsvFileList.Items.Add(strKey, intNo.ToString, "")
            ' InStrRev gives the 1-based position of the last dot, so subtracting one gives the
            ' base-name length. For example, "a.b.dll" gives 4, then length 3, then "a.b".
            lsvFileList.Items(strKey).SubItems.Add(Starter.UpdateFileList(strKey).Name.ToString.Substring(0, InStrRev(Starter.UpdateFileList(strKey).Name.ToString, ".") - 1))
            lsvFileList.Items(strKey).SubItems.Add(Starter.UpdateFileList(strKey).Length)
            lsvFileList.Items(strKey).SubItems.Add("전송대기")
            proTotal.Maximum = proTotal.Maximum + Starter.UpdateFileList(strKey).Length
        Next

        MyCheck.Top = 78
        MyCheck.Left = 245
        MyCheck.Text = "업그레이드 내용 확인"
        MyCheck.AutoSize = True

        MyCheck.Checked = True

        PanelMenu.Controls.Add(MyCheck)

    End Sub
    ''' <summary>
    ''' The min, max and MDI buttons defer to the base form. Close hides the form with Cancel
    ''' instead of disposing it, so the caller can still read DialogResult.
    ''' </summary>
    Public Overrides Sub ProCommandCtlBox(ByVal strGubun As String)
        Select Case strGubun
            Case "PictureBoxMin"
                MyBase.ProCommandCtlBox(strGubun)
            Case "PictureBoxMax"
                MyBase.ProCommandCtlBox(strGubun)
            Case "PictureBoxMdi"
                MyBase.ProCommandCtlBox(strGubun)
            Case "PictureBoxCls"
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
                Me.Hide()
        End Select
    End Sub

    Private Sub btnUpdate_Click(sender As System.Object, e As System.EventArgs) Handles btnUpdate.Click
        btnUpdate.Enabled = False
        proSingle.Value = 0
        proTotal.Value = 0
        lblFileSize.Text = "0%"
        lblTotalSzie.Text = "0%"
        lngTotalFileSize = 0

        intFileNo = 0
        ' With an empty list the array has length zero.
        ReDim strFileList(Starter.UpdateFileList.Keys.Count - 1)
        Dim strKey As String
        Dim intNo As Integer = 0
        For Each strKey In Starter.UpdateFileList.Keys
            strFileList(intNo) = strKey
            intNo = intNo + 1
        Next
        ' Only the first file is started here; the rest are chained from
        ' WClient_DownloadFileCompleted.
        DownLoad(strFileList(intFileNo))
    End Sub
    Private Sub DownLoad(ByVal strKey As String)
        If (isBusy) Then
            WClient.CancelAsync()
            isBusy = False
        Else
            Try
                ' The remote URL is a fixed base folder plus the file name. The local target is
                ' Starter.Path, then the entry's subfolder (given a trailing backslash by
                ' SetBackslash), then the same name.
                Dim adress As New Uri("HTTP://belmetra.example/autoupdatehjg/" & Starter.UpdateFileList(strKey).Name.ToString)
                Dim Path As String = Starter.Path & Starter.SetBackslash(Starter.UpdateFileList(strKey).Path.ToString) & Starter.UpdateFileList(strKey).Name.ToString
                Dim ss As String

                ss = WClient.DownloadString(adress)
                WClient.DownloadFileAsync(adress, Path)
                isBusy = True
            Catch
                lsvFileList.Items(strFileList(intFileNo)).SubItems(3).Text = "전송실패"
                btnUpdate.Enabled = True
            End Try
        End If
    End Sub

    Private Sub WClient_DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles WClient.DownloadFileCompleted
        ' Clearing the flag first lets the DownLoad call below start a new request instead of
        ' cancelling.
        isBusy = False
        If e.Error Is Nothing Then
            lsvFileList.Items(strFileList(intFileNo)).SubItems(3).Text = "전송완료"
            lngTotalFileSize = lngTotalFileSize + CLng(Starter.UpdateFileList(strFileList(intFileNo)).Length.ToString)
            stopProcess(strFileList(intFileNo))
            intFileNo = intFileNo + 1
            ' The chain ends when the index passes the array's end. Setting DialogResult to OK
            ' then closes a modally shown form.
            If (strFileList.Length > intFileNo) Then
                DownLoad(strFileList(intFileNo))
            Else
                Me.DialogResult = System.Windows.Forms.DialogResult.OK

            End If


        Else
            ' On error the chain stops here, and the button restarts from index zero.
            lsvFileList.Items(strFileList(intFileNo)).SubItems(3).Text = "전송실패"
            btnUpdate.Enabled = True
        End If
    End Sub

    Private Sub WClient_DownloadProgressChanged(ByVal sender As Object, ByVal e As System.Net.DownloadProgressChangedEventArgs) Handles WClient.DownloadProgressChanged
        Try
            proSingle.Value = e.ProgressPercentage
            lblFileSize.Text = e.ProgressPercentage.ToString & "%"
            ' The overall value is completed bytes plus the current file's received bytes. For
            ' example, 3000 done plus 500 received of a 10000 total gives 35%. Exceptions here are
            ' swallowed, so progress updates never interrupt the download.
            proTotal.Value = lngTotalFileSize + e.BytesReceived
            lblTotalSzie.Text = CInt(proTotal.Value / proTotal.Maximum * 100) & "%"
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Moves a downloaded file into place. Path is where it was saved; strMainFile is the same base
    ''' name with the extension taken from the entry's lowercased Type.
    ''' </summary>
    Private Sub stopProcess(ByVal strKey As String)


        Dim strMainFile As String
        Dim Path As String
        Path = Starter.Path & Starter.SetBackslash(Starter.UpdateFileList(strKey).Path.ToString) & Starter.UpdateFileList(strKey).Name.ToString
        strMainFile = Starter.Path & Starter.SetBackslash(Starter.UpdateFileList(strKey).Path.ToString) & Starter.UpdateFileList(strKey).Name.ToString.Substring(0, InStrRev(Starter.UpdateFileList(strKey).Name.ToString, ".")) & Starter.UpdateFileList(strKey).Type.ToString.ToLower
        ' When the target is this program's own executable, MyUpdate renames it aside first rather
        ' than deleting it.
        If (strMainFile.Equals(Starter.Path & System.Windows.Forms.Application.ProductName & ".exe")) Then

            MyUpdate()

        ElseIf (Starter.UpdateFileList(strKey).Type.ToString.ToLower.Equals("exe")) Then
            If (File.Exists((strMainFile))) Then

                ' For other exe targets, processes named after Starter.strProjectName (without its
                ' extension) are closed, killed and awaited for up to two seconds each. The old
                ' file is then deleted.
                Dim objProcess As Process() = System.Diagnostics.Process.GetProcessesByName(Starter.strProjectName.Substring(0, InStrRev(Starter.strProjectName, ".") - 1))
                Dim p As Process
                For Each p In objProcess
                    p.CloseMainWindow()
                    System.Windows.Forms.Application.DoEvents()
                    p.Kill()
                    System.Windows.Forms.Application.DoEvents()
                    p.WaitForExit(2000)
                Next
                File.Delete(strMainFile)
            End If
        End If

        ' Waits until the old file is gone, renames the download to the target name, then waits
        ' until it appears.
        If (File.Exists((strMainFile))) Then
            File.Delete(strMainFile)
            Do
            Loop Until Not File.Exists(strMainFile)
        End If
        Rename(Path, strMainFile)
        Do
        Loop Until File.Exists(strMainFile)


    End Sub

    ''' <summary>
    ''' Renames this program's .exe to .ex_, after removing any earlier .ex_ file. This frees the
    ''' .exe name for the rename in stopProcess.
    ''' </summary>
    Private Sub MyUpdate()

        Dim strTemp As String
        Dim strMainFile As String

        strTemp = Starter.Path & System.Windows.Forms.Application.ProductName & ".exe"
        strMainFile = Starter.Path & System.Windows.Forms.Application.ProductName & ".ex_"
        If (File.Exists((strMainFile))) Then
            File.Delete(strMainFile)
            Do
            Loop Until Not File.Exists(strMainFile)
        End If
        Rename(strTemp, strMainFile)
        Do
        Loop Until File.Exists(strMainFile)

    End Sub
End Class
