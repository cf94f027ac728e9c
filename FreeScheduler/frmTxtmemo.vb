''' <summary>
''' Notepad for links: the text typed here is saved as a text file, and that file is put into the
''' link slot of the calling dialog. "일정1" to "일정5" fill frmLink's txtLink1 to txtLink5, and
''' "추진메인" fills frmTodoadd's txt링크1.
''' </summary>
Public Class frmTxtmemo
    Dim TxtMemo_Plag As String

    ''' <summary>
    ''' The slot key is kept before the base ShowDialog runs, so Load and the save can read it.
    ''' </summary>
    Public Shadows Sub ShowDialog(ByVal parent As IWin32Window, ByVal imGubun As String)
        TxtMemo_Plag = imGubun
        MyBase.ShowDialog(parent)
    End Sub

    ''' <summary>
    ''' The form disposes itself on close, so each call starts with an empty memo.
    ''' </summary>
    Private Sub frmTxtmemo_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub frmTxtmemo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txt메모.Text = ""
        If TxtMemo_Plag = "추진메인" Then
            Me.Text = "메모장 링크 (추진사항)"
        Else
            Me.Text = "메모장 링크 (" & TxtMemo_Plag & ")"
        End If
    End Sub

    Private Sub btn저장_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn저장.Click
        Dim TmpTxt As String
        Dim strFile As String

        Try
            If Trim(txt메모.Text) = "" Then
                MsgBox("메모 내용이 없습니다.", MsgBoxStyle.Exclamation, Me.Text)
                Exit Sub
            End If

            ' The file is offered in the last link folder, or the program folder when none is kept.
            TmpTxt = IIf(ReadIni(IniFileName, "fsched", "str링크마지막폴더", "") = "", My.Application.Info.DirectoryPath, ReadIni(IniFileName, "fsched", "str링크마지막폴더", "").Replace(vbNullChar, ""))
            With SFDial
                .InitialDirectory = TmpTxt
                .Filter = "텍스트 파일(*.txt)|*.txt"
                .DefaultExt = "txt"
                .AddExtension = True
                .FileName = "메모" & Format(Now, "yyyyMMddHHmmss") & ".txt"
                .Title = "메모 저장"
                If .ShowDialog() = DialogResult.OK Then
                    strFile = .FileName
                Else
                    Exit Sub
                End If
            End With

            System.IO.File.WriteAllText(strFile, txt메모.Text, System.Text.Encoding.Default)

            Select Case TxtMemo_Plag
                Case "일정1" : frmLink.txtLink1.Text = strFile
                Case "일정2" : frmLink.txtLink2.Text = strFile
                Case "일정3" : frmLink.txtLink3.Text = strFile
                Case "일정4" : frmLink.txtLink4.Text = strFile
                Case "일정5" : frmLink.txtLink5.Text = strFile
                Case "추진메인" : frmTodoadd.txt링크1.Text = strFile
            End Select

            WriteIni(IniFileName, "fsched", "str링크마지막폴더", System.IO.Path.GetDirectoryName(strFile))
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
