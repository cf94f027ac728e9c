''' <summary>
''' Lists every entry of Starter.UpdateFileList and, once the update button is clicked, downloads
''' the entries one after another through WClient. The click handler copies the dictionary keys into
''' strFileList and starts DownLoad on the first key. Each successful DownloadFileCompleted marks
''' that row, adds the file's length to lngTotalFileSize, runs stopProcess for it, then advances
''' intFileNo and starts the next key. After the last file the DialogResult becomes OK, while a
''' failure marks the row and re-enables the button.
''' </summary>
Public Class Form_MultiUpdate
    Inherits SkinSingleForm

    Private isBusy As Boolean
    Private intFileNo As Integer
    Private strFileList As String()
    Private lngTotalFileSize As Long

    Private Sub Form_Update1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Auto Update"
        Me.ParentCaption = Me.Text
        Me.PictureBoxMinVisible = False
        Me.PictureBoxMaxVisible = False
        Me.PictureBoxMdiVisible = False
        Me.Size = New Size(400, 400)
        Me.proSingle.Maximum = 100
        Me.proSingle.Value = 0
        Me.proTotal.Value = 0
        Me.lblFileSize.Text = "0%"
        Me.lblTotalSzie.Text = "0%"

        Dim i As Integer = 0
        For Each strKey As String In Starter.UpdateFileList.Keys
            i += 1
            lsvFileList.Items.Add(strKey, i.ToString, "")
            ' The second column holds the name cut at its last dot, so "App.dll" gives InStrRev 4
            ' and Substring(0, 3), which is "App".
            lsvFileList.Items(strKey).SubItems.Add(Starter.UpdateFileList.Item(strKey).Name.ToString.Substring(0, InStrRev(Starter.UpdateFileList.Item(strKey).Name.ToString, ".") - 1))
            lsvFileList.Items(strKey).SubItems.Add(Starter.UpdateFileList.Item(strKey).Length)
            lsvFileList.Items(strKey).SubItems.Add("Stand by Transfer")
            ' proTotal counts bytes rather than percent, so its Maximum is the sum of all file
            ' lengths, while proSingle stays on a 0 to 100 scale.
            proTotal.Maximum += Starter.UpdateFileList.Item(strKey).Length
        Next
    End Sub


    ' Caption Control Show
    Public Overrides Sub ProCommandCtlBox(ByVal strGubun As String)

        Select Case strGubun

            Case "PictureBoxMin"
                MyBase.ProCommandCtlBox(strGubun)

            Case "PictureBoxMax"
                MyBase.ProCommandCtlBox(strGubun)

            Case "PictureBoxMdi"
                MyBase.ProCommandCtlBox(strGubun)

            ' Closing only hides the form with Cancel, leaving the caller to read DialogResult.
            Case "PictureBoxCls"
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Hide()

        End Select

    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click

        ' 전체 파일 다운로드 최상위 호출 펑션
        btnUpdate.Enabled = False
        proSingle.Value = 0
        proTotal.Value = 0
        lblFileSize.Text = "0%"
        lblTotalSzie.Text = "0%"

        ' These resets make a retry after a failure start again from the first key with an empty
        ' byte total.
        lngTotalFileSize = 0
        intFileNo = 0
        ReDim strFileList(Starter.UpdateFileList.Keys.Count - 1)

        Dim i As Integer = 0
        ' The keys are taken in the same dictionary order used to fill the list, so intFileNo
        ' points at matching rows.
        For Each strKey As String In Starter.UpdateFileList.Keys
            strFileList(i) = strKey
            i += 1
        Next

        DownLoad(strFileList(intFileNo))

    End Sub
    Private Sub DownLoad(ByVal strKey As String)

        ' While a transfer is running, calling this cancels that transfer instead of starting
        ' another.
        If isBusy Then
            WClient.CancelAsync()
            isBusy = False

        Else
            Try
                Dim urlTmp As New Uri("http://update.example/" & Starter.UpdateFileList.Item(strKey).Name.ToString)
                Dim strFile As String = Starter.Path() & Starter.SetBackslash(Starter.UpdateFileList.Item(strKey).Path.ToString) & Starter.UpdateFileList.Item(strKey).Name.ToString
                Dim strPage As String
                ' This synchronous fetch raises on an unreachable address, which sends control to
                ' the Catch before any asynchronous transfer begins.
                strPage = WClient.DownloadString(urlTmp)

                WClient.DownloadFileAsync(urlTmp, strFile)
                isBusy = True
            Catch
                ' The row is picked by intFileNo, which still points at the file that was being
                ' started.
                lsvFileList.Items(strFileList(intFileNo)).SubItems(3).Text = "Transfer Fail"
                btnUpdate.Enabled = True
            End Try
        End If

    End Sub
    Private Sub WClient_DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles WClient.DownloadFileCompleted
        ' isBusy is cleared first so that the DownLoad call below starts the next file rather than
        ' cancelling.
        isBusy = False
        If (e.Error Is Nothing) Then
            lsvFileList.Items(strFileList(intFileNo)).SubItems(3).Text = "Transfer Complete"
            ' With files of 1000 and 500 bytes, this becomes 1000 after the first file. Then 200
            ' bytes into the second, the progress handler sets proTotal to 1200 of 1500, shown as
            ' 80%.
            lngTotalFileSize += CLng(Starter.UpdateFileList.Item(strFileList(intFileNo)).Length.ToString)

            ' Runs after the file is fully written and before the next download starts.
            stopProcess(strFileList(intFileNo))

            intFileNo += 1
            If strFileList.Length > intFileNo Then
                DownLoad(strFileList(intFileNo))
            Else
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        Else
            lsvFileList.Items(strFileList(intFileNo)).SubItems(3).Text = "Transfer Fail"
            btnUpdate.Enabled = True
        End If

    End Sub
    Private Sub WClient_DownloadProgressChanged(ByVal sender As Object, ByVal e As System.Net.DownloadProgressChangedEventArgs) Handles WClient.DownloadProgressChanged
        ' The Try swallows errors such as a value outside the progress bar's range.
        Try
            proSingle.Value = e.ProgressPercentage
            lblFileSize.Text = e.ProgressPercentage.ToString & "%"

            proTotal.Value = lngTotalFileSize + e.BytesReceived
            lblTotalSzie.Text = CInt(proTotal.Value / proTotal.Maximum * 100) & "%"

        Catch ex As Exception
        End Try
    End Sub
    Private Sub stopProcess(ByVal strKey As String)

        Dim strTmp As String
        Dim strTmpFileExe As String

        strTmpFileExe = Starter.Path() & Starter.SetBackslash(Starter.UpdateFileList.Item(strKey).Path.ToString) & Starter.UpdateFileList.Item(strKey).Name.ToString
        ' The extension is replaced by the lowercased Type. For example, Name "Tool.ex_" with Type
        ' "EXE" gives "Tool.exe".
        strTmp = Starter.Path() & Starter.SetBackslash(Starter.UpdateFileList.Item(strKey).Path.ToString) & Starter.UpdateFileList.Item(strKey).Name.ToString.Substring(0, InStrRev(Starter.UpdateFileList.Item(strKey).Name.ToString, ".")) & Starter.UpdateFileList.Item(strKey).Type.ToString.ToLower

        ' When the rebuilt path equals this program's own executable, it is renamed out of the way
        ' instead of any process being stopped.
        If strTmp.Equals(Starter.Path() & Application.ProductName & ".exe") Then
            MyUpdate()
        ElseIf Starter.UpdateFileList.Item(strKey).Type.ToString.ToLower.Equals("exe") Then
            If IO.File.Exists(strTmp) Then

                Dim my() As Process
                my = Process.GetProcessesByName(Starter.strProjectName.Substring(0, InStrRev(Starter.strProjectName, ".") - 1))

                ' Each matching process is first asked to close its main window, then killed, then
                ' waited on for up to 2000 ms.
                For Each p As Process In my
                    p.CloseMainWindow()
                    Application.DoEvents()
                    p.Kill()
                    Application.DoEvents()
                    p.WaitForExit(2000)
                Next

            End If
        End If
    End Sub

    Private Sub MyUpdate()

        Dim strFileName As String = Starter.Path() & Application.ProductName & ".exe"
        Dim strTmpFileName As String = Starter.Path() & Application.ProductName & ".ex_"
        ' Any old ".ex_" copy is deleted first, because Rename fails when the target already
        ' exists. The empty loops spin until the file system shows each change.
        If IO.File.Exists(strTmpFileName) Then
            IO.File.Delete(strTmpFileName)
            Do While IO.File.Exists(strTmpFileName)
            Loop
        End If

        FileSystem.Rename(strFileName, strTmpFileName)
        Do While IO.File.Exists(strTmpFileName) = False
        Loop
    End Sub

End Class
