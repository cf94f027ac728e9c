Imports System.IO

''' <summary>
''' Backup and restore of the data file. A backup is a plain copy of the data file, laid out like
''' the automatic one made on exit (frmMain.Sub자동백업): the extension .bck, in the automatic backup
''' folder by default. A restore copies such a file back over the data file and reloads the views.
''' </summary>
Public Class frmBackup
    ''' <summary>
    ''' "백업" or "복구", set by ShowDialog before Load runs.
    ''' </summary>
    Private strGubun As String
    Private bln복구 As Boolean

    ''' <summary>
    ''' After a restore the views are reopened here, once the dialog is gone: while a dialog is
    ''' up, the windows behind it take no Close.
    ''' </summary>
    Public Shadows Sub ShowDialog(ByVal parent As System.Windows.Forms.IWin32Window, ByVal imGubun As String)
        strGubun = imGubun
        bln복구 = False
        MyBase.ShowDialog(parent)
        If bln복구 Then
            ' The open windows still show the old data, so they are closed and the start is run
            ' again on the restored file.
            For Each ChildForm As Form In frmMain.MdiChildren
                ChildForm.Close()
            Next
            frmMain.MainSijak()
            frmMain.grd오늘알람조회()
            MsgBox("자료파일 복구 완료", MsgBoxStyle.OkOnly, "백업한 자료파일 복구")
        End If
    End Sub

    ''' <summary>
    ''' The form disposes itself on close, so each call starts from Load again.
    ''' </summary>
    Private Sub frmBackup_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub frmBackup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.lbl대상.Text = DbFile_Path
        If strGubun = "복구" Then
            Me.Text = "백업한 자료파일 복구"
            Me.Label8.Text = "자료파일 복구"
            Me.Label1.Text = "복구할 백업파일"
            Me.Label2.Text = "선택한 백업파일의 자료로 현재 자료파일을 덮어씁니다."
            Me.btnOk.Text = "복구(&O)"
            Me.txt파일.Text = ""
        Else
            Me.Text = "자료파일 백업"
            Me.Label8.Text = "자료파일 백업"
            Me.Label1.Text = "백업할 파일"
            Me.Label2.Text = "현재 자료파일을 위의 백업파일로 복사합니다."
            Me.btnOk.Text = "백업(&O)"
            Me.txt파일.Text = Path.Combine(백업폴더(), Format(Now, "yyyyMMddHHmm") & "_fsched.bck")
        End If
    End Sub

    ''' <summary>
    ''' The folder of the last backup or restore (str백업폴더), else the automatic backup folder, else
    ''' the program folder.
    ''' </summary>
    Private Function 백업폴더() As String
        Dim str폴더 As String = ReadIni(IniFileName, "fsched", "str백업폴더", "").Replace(Chr(0), "")
        If Trim(str폴더) = "" OrElse My.Computer.FileSystem.DirectoryExists(str폴더) = False Then
            str폴더 = ReadIni(IniFileName, "fsched", "str자동백업폴더", "").Replace(Chr(0), "")
        End If
        If Trim(str폴더) = "" OrElse My.Computer.FileSystem.DirectoryExists(str폴더) = False Then
            str폴더 = My.Application.Info.DirectoryPath
        End If
        Return str폴더
    End Function

    Private Sub btn찾기_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn찾기.Click
        Dim dlg As FileDialog
        If strGubun = "복구" Then
            dlg = New OpenFileDialog
            dlg.CheckFileExists = True
        Else
            dlg = New SaveFileDialog
            dlg.FileName = Path.GetFileName(txt파일.Text)
        End If
        dlg.InitialDirectory = 백업폴더()
        dlg.Filter = "백업파일(*.bck)|*.bck|모든 파일(*.*)|*.*"
        If dlg.ShowDialog() = DialogResult.OK Then
            txt파일.Text = dlg.FileName
        End If
        dlg.Dispose()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Try
            If Trim(txt파일.Text) = "" Then
                MsgBox(Label1.Text & "을 선택하세요.", MsgBoxStyle.Exclamation, Me.Text)
                Exit Sub
            End If

            If strGubun = "복구" Then
                If MsgBox("현재 자료가 [" & txt파일.Text & "]의 자료로 바뀝니다." & vbCrLf & vbCrLf & "복구하시겠습니까?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Me.Text) = MsgBoxResult.No Then Exit Sub

                자료복구(txt파일.Text)
                bln복구 = True
            Else
                자료백업(txt파일.Text)
                MsgBox("자료파일 백업 완료" & vbCrLf & vbCrLf & txt파일.Text, MsgBoxStyle.OkOnly, Me.Text)
            End If
            WriteIni(IniFileName, "fsched", "str백업폴더", Path.GetDirectoryName(txt파일.Text))
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the data file to strBackupFile. The connection is closed during the copy, as on the
    ''' automatic backup, and opened again afterwards.
    ''' </summary>
    Sub 자료백업(ByVal strBackupFile As String)
        If Db_Open_Plag = True Then DbClose()
        Try
            File.Copy(DbFile_Path, strBackupFile, True)
        Finally
            If Db_Open_Plag = False Then DbOpen()
        End Try
    End Sub

    ''' <summary>
    ''' Copies strBackupFile over the data file with the connection closed, then opens it again.
    ''' </summary>
    Sub 자료복구(ByVal strBackupFile As String)
        If Db_Open_Plag = True Then DbClose()
        Try
            File.Copy(strBackupFile, DbFile_Path, True)
        Finally
            If Db_Open_Plag = False Then DbOpen()
        End Try
    End Sub
End Class
