''' <summary>
''' Lets the user edit up to five file, folder or web links for an entry on frmTaskadd or
''' frmTodoadd, or pick and preview an alarm sound for frmTaskadd or frmMailalarm, in one dialog
''' whose mode is fixed before it loads. The ShowDialog overload stores the mode string and the
''' calling button, and Load uses them to fill either the link boxes from the caller's labels or the
''' sound box from a tooltip, then shows the matching panel. The OK handlers write results straight
''' back into those same labels and tooltips, so the caller's controls serve as the storage this
''' dialog reads and writes. Sound preview uses one clsMp3 instance that Load creates and Timer2
''' polls. The last folder browsed for links and for sounds is remembered in an INI file.
''' </summary>
Public Class frmLink
    ''' <summary>
    ''' Mode string set by the ShowDialog overload and read by Load, btnOk_Click and
    ''' btnBellOk_Click. Its values are "일정", "추진", "일정알람" or "매일알람", and any other value matches
    ''' none of their branches.
    ''' </summary>
    Dim Link_Plag As String
    Dim MainAlarmbutton As String
    ''' <summary>
    ''' Button on frmMailalarm whose tooltip holds the sound choice in "매일알람" mode. Load reads that
    ''' tooltip, and btnBellOk_Click rewrites it along with the button's caption.
    ''' </summary>
    Dim ctrButton As Button

    ''' <summary>
    ''' The play-position marker picTrackBar slides from x = 203 at the start of a track to 203 + 90
    ''' = 293 at its end, as computed in Display_Position.
    ''' </summary>
    Private Const TRACKBAR_XPOS As Integer = 203
    Private Const TRACKBAR_YPOS As Integer = 87
    Private Const TRACKBAR_WIDTH As Integer = 90

    ''' <summary>
    ''' MP3NAMERECT_RIGHT feeds the end-of-track test in Timer2_Tick. 290 + 2 = 292 sits just below
    ''' the marker's final Left of 293.
    ''' </summary>
    Private Const MP3NAMERECT_LEFT As Integer = 170
    Private Const MP3NAMERECT_RIGHT As Integer = 290
    Private Const MP3NAMERECT_TOP As Integer = 64
    Private Const MP3NAMERECT_SPEED As Integer = 10

    ''' <summary>
    ''' Created in Load. The play, pause, stop, timer and closing handlers all work through this one
    ''' player.
    ''' </summary>
    Dim norrarixMP3 As clsMp3 = Nothing

    ''' <summary>
    ''' Polls the player and, when repeat is on and the marker has passed 292, restarts the track.
    ''' Example: a 100-unit track at position 100 puts the marker at 203 + 90 = 293, which triggers
    ''' the replay. At position 99 the marker is 292.1, rounded to 292, so it does not.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Try
            ' Only a running player is polled, so while paused or stopped the label and marker
            ' stay where they were.
            If norrarixMP3.playerStatus = Player_Status.Running Then
                If picTrackBar.Left > MP3NAMERECT_RIGHT + 2 AndAlso norrarixMP3.bRepeat Then
                    ' Replays through the Play handler so the file path and repeat flag are
                    ' re-read from the form and database exactly as on a button press. That
                    ' handler never looks at its arguments, so Nothing is enough.
                    btnPlay_Click(Nothing, Nothing)
                End If
                Me.Display_Position()
            End If
        Catch ex As Exception
            ' Any failure while polling, for example in the position calls, closes the player
            ' instead of letting the error escape the tick handler.
            norrarixMP3.Close_MP3()
        End Try
    End Sub
    ''' <summary>
    ''' Shows "current/total" time in lblCurPos and moves picTrackBar in proportion: Left = 203 +
    ''' current × 90 ÷ total. Half way through a track gives 203 + 45 = 248. The marker is
    ''' recomputed from the player's position on each call, so it carries no state of its own.
    ''' </summary>
    Public Sub Display_Position()
        strCurPos = String.Format("{0}/{1}", norrarixMP3.Convert_Position_To_Time(Convert.ToInt32(norrarixMP3.Get_CurPosition)), _
                                  norrarixMP3.Convert_Position_To_Time(Convert.ToInt32(norrarixMP3.Get_TotalDuration)))
        lblCurPos.Text = strCurPos
        picTrackBar.Left = Convert.ToInt32(TRACKBAR_XPOS + (norrarixMP3.Get_CurPosition * TRACKBAR_WIDTH) / norrarixMP3.Get_TotalDuration)
    End Sub

    ''' <summary>
    ''' strCurPos keeps the last "current/total" text that Display_Position built.
    ''' </summary>
    Dim strCurPos As String = ""
    Dim strMP3FilePath As String = ""
    Dim intCurListPos As Integer = 0

    ''' <summary>
    ''' Starts playback of the sound named in txtAlarm. The default sound comes from
    ''' T_Option.f_알람기본소리: a value beginning with "기본파일" means bell.wav beside the executable, and
    ''' any other value is taken as a full path. The repeat flag is copied from Chk반복 on every call,
    ''' so toggling the box takes effect on the next press or automatic replay.
    ''' </summary>
    Private Sub btnPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlay.Click

        ' An empty box means no sound has been chosen, so nothing is started.
        If txtAlarm.Text = "" Then Exit Sub
        ' Opens the shared database connection on demand, since db.ExecuteReader needs it.
        If Db_Open_Plag = False Then DbOpen()
        Dim G_Oledr As OleDb.OleDbDataReader
        Dim ST알람소리 As String = ""

        G_Oledr = db.ExecuteReader("Select f_알람기본소리 from T_Option")
        If G_Oledr.Read Then
            ' Only the first four characters are compared, so any stored value that starts with
            ' "기본파일" selects bell.wav.
            If Strings.Left(G_Oledr.Item("f_알람기본소리"), 4) = "기본파일" Then
                ST알람소리 = My.Application.Info.DirectoryPath & "\" & "bell.wav"
            Else
                ST알람소리 = G_Oledr.Item("f_알람기본소리")
            End If
        End If
        ' The reader is closed before playing, so it does not stay open on the shared connection.
        G_Oledr.Close()

        If Chk반복.Checked = False Then
            norrarixMP3.bRepeat = False
        Else
            norrarixMP3.bRepeat = True
        End If


        ' The exact text "기본소리", which btnBasicBell_Click writes, selects the database default;
        ' anything else is treated as a file path. If T_Option has no row, the default path is
        ' left empty.
        If txtAlarm.Text = "기본소리" Then
            strMP3FilePath = ST알람소리
        Else
            strMP3FilePath = Trim(txtAlarm.Text)
        End If
        norrarixMP3.Play_MP3(strMP3FilePath)
    End Sub

    ''' <summary>
    ''' Pause acts only while the player reports Running, so pressing it when idle does nothing.
    ''' </summary>
    Private Sub btnPause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPause.Click
        If norrarixMP3.playerStatus = Player_Status.Running Then
            norrarixMP3.Pause_MP3()
        End If
    End Sub

    ''' <summary>
    ''' Stop likewise acts only on a running player.
    ''' </summary>
    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        If norrarixMP3.playerStatus = Player_Status.Running Then
            norrarixMP3.Stop_MP3()
        End If
    End Sub

    ''' <summary>
    ''' Replaces the base ShowDialog so the mode and calling button are stored before Load runs,
    ''' since Load depends on Link_Plag being set here. A mode starting with "매일" is normalised to
    ''' "매일알람", and characters 5 and 6 are kept in MainAlarmbutton. For example, "매일알람07" gives
    ''' "07".
    ''' </summary>
    Overloads Sub ShowDialog(ByVal parent As IWin32Window, ByVal imGubun As String, ByVal imbutton As Button)
        Link_Plag = imGubun
        ctrButton = imbutton
        If Mid(imGubun, 1, 2) = "매일" Then
            Link_Plag = "매일알람"
            MainAlarmbutton = Mid(imGubun, 5, 2)
        End If
        MyBase.ShowDialog(parent)
    End Sub

    Private Sub btnLink1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLink1.Click
        LinkFileOpen(txtLink1)
    End Sub

    Private Sub btnLink2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLink2.Click
        LinkFileOpen(txtLink2)
    End Sub

    Private Sub btnLink3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLink3.Click
        LinkFileOpen(txtLink3)
    End Sub

    Private Sub btnLink4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLink4.Click
        LinkFileOpen(txtLink4)
    End Sub

    Private Sub btnLink5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLink5.Click
        LinkFileOpen(txtLink5)
    End Sub

    ''' <summary>
    ''' Browses for a file to put into the given link box and remembers its folder under the key
    ''' str링크마지막폴더 in section fsched of the INI file. Cancelling the dialog leaves both the box and
    ''' the INI untouched.
    ''' </summary>
    Private Sub LinkFileOpen(ByVal TxtCtr As TextBox)
        Dim TmpTxt As String = ""
        Dim strFilePath As String() = Nothing

        Try
            ' Falls back to the executable's folder when no folder is stored, and strips null
            ' characters from a stored value. IIf evaluates both of its branches, so ReadIni runs
            ' for each of them whatever the test gives.
            TmpTxt = IIf(ReadIni(IniFileName, "fsched", "str링크마지막폴더", "") = "", My.Application.Info.DirectoryPath, ReadIni(IniFileName, "fsched", "str링크마지막폴더", "").Replace(vbNullChar, ""))
            With OFDial
                .Reset()
                ' A web address or an empty box gives no usable start folder, so the remembered
                ' folder is used; otherwise the box's current path seeds the dialog. The prefix
                ' test is uppercased, so "http" or "Www" match as well.
                If TxtCtr.Text = "" Or UCase(Strings.Left(TxtCtr.Text, 4)) = "HTTP" Or UCase(Strings.Left(TxtCtr.Text, 3)) = "WWW" Then
                    .InitialDirectory = TmpTxt
                Else
                    .InitialDirectory = TxtCtr.Text
                End If
                .AddExtension = False
                ' CheckFileExists and CheckPathExists make the dialog refuse names that do not
                ' exist, so a confirmed choice names an existing file.
                .CheckFileExists = True
                .CheckPathExists = True
                .DefaultExt = ""
                .DereferenceLinks = True
                .Filter = "All files|*.*"
                .Multiselect = False
                ' RestoreDirectory puts the process's current directory back after the dialog
                ' closes, so browsing does not change how relative paths resolve elsewhere.
                .RestoreDirectory = True
                .ShowReadOnly = False
                .Title = "Select a file"
                .ValidateNames = True
                If .ShowDialog() = DialogResult.OK Then
                    TxtCtr.Text = .FileName
                Else
                    Exit Sub
                End If
            End With


            ' Stores the folder part of the chosen path by cutting off the last backslash segment
            ' and its separator. "C:\Docs\a.txt" is 13 characters; removing "a.txt" (5) plus one
            ' backslash leaves the first 7, "C:\Docs".
            If TxtCtr.Text <> "" Then
                strFilePath = Split(Trim(TxtCtr.Text), "\")
                TmpTxt = strFilePath(UBound(strFilePath))
                TmpTxt = Strings.Left(TxtCtr.Text, Len(TxtCtr.Text) - (Len(TmpTxt) + 1))
                WriteIni(IniFileName, "fsched", "str링크마지막폴더", TmpTxt)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub

    Private Sub btnDel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel1.Click
        txtLink1.Text = ""
    End Sub

    Private Sub btnDel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel2.Click
        txtLink2.Text = ""
    End Sub

    Private Sub btnDel3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel3.Click
        txtLink3.Text = ""
    End Sub

    Private Sub btnDel4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel4.Click
        txtLink4.Text = ""
    End Sub

    Private Sub btnDel5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel5.Click
        txtLink5.Text = ""
    End Sub

    ''' <summary>
    ''' Each of the five memo buttons opens frmTxtmemo with its own key, "일정1" through "일정5".
    ''' </summary>
    Private Sub btnTxt1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTxt1.Click
        frmTxtmemo.ShowDialog(Me, "일정1")
    End Sub

    ''' <summary>
    ''' Validates the five links and copies them back to the form that opened the dialog: frmTaskadd
    ''' in "일정" mode, frmTodoadd in "추진" mode, while other modes just close. Web addresses, meaning
    ''' text starting with HTTP or WWW in any case, skip the existence check. A failed check or an
    ''' exception shows a message and leaves the dialog open. All writes come after all checks, so
    ''' nothing reaches the caller unless every link passes.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click

        Dim strFilePath As String() = Nothing
        Dim ResultString As String = ""
        Dim TmpTxt As String = ""

        Try
            If Link_Plag = "일정" Then
                ' When all five boxes are empty, the caller's labels are cleared and its link
                ' button is marked as having no links, without any validation.
                If txtLink1.Text = "" And txtLink2.Text = "" And txtLink3.Text = "" And txtLink4.Text = "" And txtLink5.Text = "" Then
                    frmTaskadd.lbl링크1.Text = ""
                    frmTaskadd.lbl링크2.Text = ""
                    frmTaskadd.lbl링크3.Text = ""
                    frmTaskadd.lbl링크4.Text = ""
                    frmTaskadd.lbl링크5.Text = ""
                    frmTaskadd.btn파일링크.Text = "파일링크無"
                    frmTaskadd.tt1.SetToolTip(frmTaskadd.btn파일링크, "파일링크 없음")
                Else
                    If UCase(Strings.Left(txtLink1.Text, 4)) = "HTTP" Or UCase(Strings.Left(txtLink1.Text, 3)) = "WWW" Then
                        '아무것도 안함
                    Else
                        TmpTxt = ""
                        txtLink1.Text = Trim(txtLink1.Text)
                        ' Removes one trailing backslash so the path names the folder itself when
                        ' passed to Dir.
                        If Strings.Right(txtLink1.Text, 1) = "\" Then txtLink1.Text = Mid(txtLink1.Text, 1, Len(txtLink1.Text) - 1)
                        ' Dir returns the matched name or an empty string. The Normal lookup finds
                        ' plain files, and the Directory lookup also matches folders, so "C:\Docs"
                        ' passes as a folder.
                        TmpTxt = Dir(txtLink1.Text, FileAttribute.Normal)
                        If TmpTxt = "" Then TmpTxt = Dir(txtLink1.Text, FileAttribute.Directory)
                        ' An empty box passes the check; only non-empty text that matches nothing
                        ' is rejected.
                        If txtLink1.Text = "" Then TmpTxt = ""
                        If txtLink1.Text <> "" And TmpTxt = "" Then
                            MsgBox("첫번째 링크가 정상적인 파일이나 폴더가 아닙니다. 확인하세요.")
                            ' Returning here leaves the dialog open for correction, and boxes
                            ' already checked keep their trimmed text.
                            Exit Sub
                        End If
                    End If

                    ' The same check repeats for links 2 to 5, each with its own message.
                    If UCase(Strings.Left(txtLink2.Text, 4)) = "HTTP" Or UCase(Strings.Left(txtLink2.Text, 3)) = "WWW" Then
                        '아무것도 안함
                    Else
                        TmpTxt = ""
                        txtLink2.Text = Trim(txtLink2.Text)
                        If Strings.Right(txtLink2.Text, 1) = "\" Then txtLink2.Text = Mid(txtLink2.Text, 1, Len(txtLink2.Text) - 1)
                        TmpTxt = Dir(txtLink2.Text, FileAttribute.Normal)
                        If TmpTxt = "" Then TmpTxt = Dir(txtLink2.Text, FileAttribute.Directory)
                        If txtLink2.Text = "" Then TmpTxt = ""
                        If txtLink2.Text <> "" And TmpTxt = "" Then
                            MsgBox("두번째 링크가 정상적인 파일이나 폴더가 아닙니다. 확인하세요.")
                            Exit Sub
                        End If
                    End If

                    If UCase(Strings.Left(txtLink3.Text, 4)) = "HTTP" Or UCase(Strings.Left(txtLink3.Text, 3)) = "WWW" Then
                        '아무것도 안함
                    Else
                        TmpTxt = ""
                        txtLink3.Text = Trim(txtLink3.Text)
                        If Strings.Right(txtLink3.Text, 1) = "\" Then txtLink3.Text = Mid(txtLink3.Text, 1, Len(txtLink3.Text) - 1)
                        TmpTxt = Dir(txtLink3.Text, FileAttribute.Normal)
                        If TmpTxt = "" Then TmpTxt = Dir(txtLink3.Text, FileAttribute.Directory)
                        If txtLink3.Text = "" Then TmpTxt = ""
                        If txtLink3.Text <> "" And TmpTxt = "" Then
                            MsgBox("세번째 링크가 정상적인 파일이나 폴더가 아닙니다. 확인하세요.")
                            Exit Sub
                        End If
                    End If

                    If UCase(Strings.Left(txtLink4.Text, 4)) = "HTTP" Or UCase(Strings.Left(txtLink4.Text, 3)) = "WWW" Then
                        '아무것도 안함
                    Else
                        TmpTxt = ""
                        txtLink4.Text = Trim(txtLink4.Text)
                        If Strings.Right(txtLink4.Text, 1) = "\" Then txtLink4.Text = Mid(txtLink4.Text, 1, Len(txtLink4.Text) - 1)
                        TmpTxt = Dir(txtLink4.Text, FileAttribute.Normal)
                        If TmpTxt = "" Then TmpTxt = Dir(txtLink4.Text, FileAttribute.Directory)
                        If txtLink4.Text = "" Then TmpTxt = ""
                        If txtLink4.Text <> "" And TmpTxt = "" Then
                            MsgBox("네번째 링크가 정상적인 파일이나 폴더가 아닙니다. 확인하세요.")
                            Exit Sub
                        End If
                    End If

                    If UCase(Strings.Left(txtLink5.Text, 4)) = "HTTP" Or UCase(Strings.Left(txtLink5.Text, 3)) = "WWW" Then
                        '아무것도 안함
                    Else
                        TmpTxt = ""
                        txtLink5.Text = Trim(txtLink5.Text)
                        If Strings.Right(txtLink5.Text, 1) = "\" Then txtLink5.Text = Mid(txtLink5.Text, 1, Len(txtLink5.Text) - 1)
                        TmpTxt = Dir(txtLink5.Text, FileAttribute.Normal)
                        If TmpTxt = "" Then TmpTxt = Dir(txtLink5.Text, FileAttribute.Directory)
                        If txtLink5.Text = "" Then TmpTxt = ""
                        If txtLink5.Text <> "" And TmpTxt = "" Then
                            MsgBox("다섯번째 링크가 정상적인 파일이나 폴더가 아닙니다. 확인하세요.")
                            Exit Sub
                        End If
                    End If

                    ' Caller labels receive the trimmed texts, with empty boxes written as empty
                    ' labels, so Load can read them back on the next opening.
                    frmTaskadd.lbl링크1.Text = Trim(txtLink1.Text & "")
                    frmTaskadd.lbl링크2.Text = Trim(txtLink2.Text & "")
                    frmTaskadd.lbl링크3.Text = Trim(txtLink3.Text & "")
                    frmTaskadd.lbl링크4.Text = Trim(txtLink4.Text & "")
                    frmTaskadd.lbl링크5.Text = Trim(txtLink5.Text & "")


                    frmTaskadd.btn파일링크.Text = "파일링크有"

                    ' The tooltip gets one line per non-empty link: the full text for web
                    ' addresses, and only the last path segment for files and folders. vbCrLf is
                    ' placed before links 2 to 5 but not before link 1. So an empty first link
                    ' followed by "C:\Docs\a.txt" gives a tooltip that starts with a blank line
                    ' and then "a.txt".
                    If txtLink1.Text <> "" Then
                        If UCase(Strings.Left(txtLink1.Text, 4)) = "HTTP" Or UCase(Strings.Left(txtLink1.Text, 3)) = "WWW" Then
                            ResultString = Trim(txtLink1.Text)
                        Else
                            strFilePath = Split(Trim(txtLink1.Text), "\")
                            ResultString = strFilePath(UBound(strFilePath))
                        End If
                    Else
                        ResultString = ""
                    End If

                    If txtLink2.Text <> "" Then
                        If UCase(Strings.Left(txtLink2.Text, 4)) = "HTTP" Or UCase(Strings.Left(txtLink2.Text, 3)) = "WWW" Then
                            ResultString &= (vbCrLf & Trim(txtLink2.Text))
                        Else
                            strFilePath = Split(Trim(txtLink2.Text), "\")
                            ResultString &= (vbCrLf & strFilePath(UBound(strFilePath)))
                        End If
                    Else
                        ResultString &= ""
                    End If

                    If txtLink3.Text <> "" Then
                        If UCase(Strings.Left(txtLink3.Text, 4)) = "HTTP" Or UCase(Strings.Left(txtLink3.Text, 3)) = "WWW" Then
                            ResultString &= (vbCrLf & Trim(txtLink3.Text))
                        Else
                            strFilePath = Split(Trim(txtLink3.Text), "\")
                            ResultString &= (vbCrLf & strFilePath(UBound(strFilePath)))
                        End If
                    Else
                        ResultString &= ""
                    End If

                    If txtLink4.Text <> "" Then
                        If UCase(Strings.Left(txtLink4.Text, 4)) = "HTTP" Or UCase(Strings.Left(txtLink4.Text, 3)) = "WWW" Then
                            ResultString &= (vbCrLf & Trim(txtLink4.Text))
                        Else
                            strFilePath = Split(Trim(txtLink4.Text), "\")
                            ResultString &= (vbCrLf & strFilePath(UBound(strFilePath)))
                        End If
                    Else
                        ResultString &= ""
                    End If

                    If txtLink5.Text <> "" Then
                        If UCase(Strings.Left(txtLink5.Text, 4)) = "HTTP" Or UCase(Strings.Left(txtLink5.Text, 3)) = "WWW" Then
                            ResultString &= (vbCrLf & Trim(txtLink5.Text))
                        Else
                            strFilePath = Split(Trim(txtLink5.Text), "\")
                            ResultString &= (vbCrLf & strFilePath(UBound(strFilePath)))
                        End If
                    Else
                        ResultString &= ""
                    End If

                    frmTaskadd.tt1.SetToolTip(frmTaskadd.btn파일링크, ResultString)
                End If
            ElseIf Link_Plag = "추진" Then
                ' Same flow for frmTodoadd, except that its txt링크1 also mirrors the first link,
                ' both when clearing and when filling.
                If txtLink1.Text = "" And txtLink2.Text = "" And txtLink3.Text = "" And txtLink4.Text = "" And txtLink5.Text = "" Then
                    frmTodoadd.txt링크1.Text = ""
                    frmTodoadd.lbl링크1.Text = ""
                    frmTodoadd.lbl링크2.Text = ""
                    frmTodoadd.lbl링크3.Text = ""
                    frmTodoadd.lbl링크4.Text = ""
                    frmTodoadd.lbl링크5.Text = ""
                    frmTodoadd.btn파일링크.Text = "파일링크無"
                    frmTodoadd.tt1.SetToolTip(frmTodoadd.btn파일링크, "파일링크 없음")
                Else
                    If UCase(Strings.Left(txtLink1.Text, 4)) = "HTTP" Or UCase(Strings.Left(txtLink1.Text, 3)) = "WWW" Then
                        '아무것도 안함
                    Else
                        TmpTxt = ""
                        txtLink1.Text = Trim(txtLink1.Text)
                        If Strings.Right(txtLink1.Text, 1) = "\" Then txtLink1.Text = Mid(txtLink1.Text, 1, Len(txtLink1.Text) - 1)
                        TmpTxt = Dir(txtLink1.Text, FileAttribute.Normal)
                        If TmpTxt = "" Then TmpTxt = Dir(txtLink1.Text, FileAttribute.Directory)
                        If txtLink1.Text = "" Then TmpTxt = ""
                        If txtLink1.Text <> "" And TmpTxt = "" Then
                            MsgBox("첫번째 링크가 정상적인 파일이나 폴더가 아닙니다. 확인하세요.")
                            Exit Sub
                        End If
                    End If

                    If UCase(Strings.Left(txtLink2.Text, 4)) = "HTTP" Or UCase(Strings.Left(txtLink2.Text, 3)) = "WWW" Then
                        '아무것도 안함
                    Else
                        TmpTxt = ""
                        txtLink2.Text = Trim(txtLink2.Text)
                        If Strings.Right(txtLink2.Text, 1) = "\" Then txtLink2.Text = Mid(txtLink2.Text, 1, Len(txtLink2.Text) - 1)
                        TmpTxt = Dir(txtLink2.Text, FileAttribute.Normal)
                        If TmpTxt = "" Then TmpTxt = Dir(txtLink2.Text, FileAttribute.Directory)
                        If txtLink2.Text = "" Then TmpTxt = ""
                        If txtLink2.Text <> "" And TmpTxt = "" Then
                            MsgBox("두번째 링크가 정상적인 파일이나 폴더가 아닙니다. 확인하세요.")
                            Exit Sub
                        End If
                    End If

                    If UCase(Strings.Left(txtLink3.Text, 4)) = "HTTP" Or UCase(Strings.Left(txtLink3.Text, 3)) = "WWW" Then
                        '아무것도 안함
                    Else
                        TmpTxt = ""
                        txtLink3.Text = Trim(txtLink3.Text)
                        If Strings.Right(txtLink3.Text, 1) = "\" Then txtLink3.Text = Mid(txtLink3.Text, 1, Len(txtLink3.Text) - 1)
                        TmpTxt = Dir(txtLink3.Text, FileAttribute.Normal)
                        If TmpTxt = "" Then TmpTxt = Dir(txtLink3.Text, FileAttribute.Directory)
                        If txtLink3.Text = "" Then TmpTxt = ""
                        If txtLink3.Text <> "" And TmpTxt = "" Then
                            MsgBox("세번째 링크가 정상적인 파일이나 폴더가 아닙니다. 확인하세요.")
                            Exit Sub
                        End If
                    End If

                    If UCase(Strings.Left(txtLink4.Text, 4)) = "HTTP" Or UCase(Strings.Left(txtLink4.Text, 3)) = "WWW" Then
                        '아무것도 안함
                    Else
                        TmpTxt = ""
                        txtLink4.Text = Trim(txtLink4.Text)
                        If Strings.Right(txtLink4.Text, 1) = "\" Then txtLink4.Text = Mid(txtLink4.Text, 1, Len(txtLink4.Text) - 1)
                        TmpTxt = Dir(txtLink4.Text, FileAttribute.Normal)
                        If TmpTxt = "" Then TmpTxt = Dir(txtLink4.Text, FileAttribute.Directory)
                        If txtLink4.Text = "" Then TmpTxt = ""
                        If txtLink4.Text <> "" And TmpTxt = "" Then
                            MsgBox("네번째 링크가 정상적인 파일이나 폴더가 아닙니다. 확인하세요.")
                            Exit Sub
                        End If
                    End If

                    If UCase(Strings.Left(txtLink5.Text, 4)) = "HTTP" Or UCase(Strings.Left(txtLink5.Text, 3)) = "WWW" Then
                        '아무것도 안함
                    Else
                        TmpTxt = ""
                        txtLink5.Text = Trim(txtLink5.Text)
                        If Strings.Right(txtLink5.Text, 1) = "\" Then txtLink5.Text = Mid(txtLink5.Text, 1, Len(txtLink5.Text) - 1)
                        TmpTxt = Dir(txtLink5.Text, FileAttribute.Normal)
                        If TmpTxt = "" Then TmpTxt = Dir(txtLink5.Text, FileAttribute.Directory)
                        If txtLink5.Text = "" Then TmpTxt = ""
                        If txtLink5.Text <> "" And TmpTxt = "" Then
                            MsgBox("다섯번째 링크가 정상적인 파일이나 폴더가 아닙니다. 확인하세요.")
                            Exit Sub
                        End If
                    End If

                    frmTodoadd.txt링크1.Text = Trim(txtLink1.Text & "")
                    frmTodoadd.lbl링크1.Text = Trim(txtLink1.Text & "")
                    frmTodoadd.lbl링크2.Text = Trim(txtLink2.Text & "")
                    frmTodoadd.lbl링크3.Text = Trim(txtLink3.Text & "")
                    frmTodoadd.lbl링크4.Text = Trim(txtLink4.Text & "")
                    frmTodoadd.lbl링크5.Text = Trim(txtLink5.Text & "")

                    If txtLink1.Text <> "" Then
                        If UCase(Strings.Left(txtLink1.Text, 4)) = "HTTP" Or UCase(Strings.Left(txtLink1.Text, 3)) = "WWW" Then
                            ResultString = Trim(txtLink1.Text)
                        Else
                            strFilePath = Split(Trim(txtLink1.Text), "\")
                            ResultString = strFilePath(UBound(strFilePath))
                        End If
                    Else
                        ResultString = ""
                    End If

                    If txtLink2.Text <> "" Then
                        If UCase(Strings.Left(txtLink2.Text, 4)) = "HTTP" Or UCase(Strings.Left(txtLink2.Text, 3)) = "WWW" Then
                            ResultString &= (vbCrLf & Trim(txtLink2.Text))
                        Else
                            strFilePath = Split(Trim(txtLink2.Text), "\")
                            ResultString &= (vbCrLf & strFilePath(UBound(strFilePath)))
                        End If
                    Else
                        ResultString &= ""
                    End If

                    If txtLink3.Text <> "" Then
                        If UCase(Strings.Left(txtLink3.Text, 4)) = "HTTP" Or UCase(Strings.Left(txtLink3.Text, 3)) = "WWW" Then
                            ResultString &= (vbCrLf & Trim(txtLink3.Text))
                        Else
                            strFilePath = Split(Trim(txtLink3.Text), "\")
                            ResultString &= (vbCrLf & strFilePath(UBound(strFilePath)))
                        End If
                    Else
                        ResultString &= ""
                    End If

                    If txtLink4.Text <> "" Then
                        If UCase(Strings.Left(txtLink4.Text, 4)) = "HTTP" Or UCase(Strings.Left(txtLink4.Text, 3)) = "WWW" Then
                            ResultString &= (vbCrLf & Trim(txtLink4.Text))
                        Else
                            strFilePath = Split(Trim(txtLink4.Text), "\")
                            ResultString &= (vbCrLf & strFilePath(UBound(strFilePath)))
                        End If
                    Else
                        ResultString &= ""
                    End If

                    If txtLink5.Text <> "" Then
                        If UCase(Strings.Left(txtLink5.Text, 4)) = "HTTP" Or UCase(Strings.Left(txtLink5.Text, 3)) = "WWW" Then
                            ResultString &= (vbCrLf & Trim(txtLink5.Text))
                        Else
                            strFilePath = Split(Trim(txtLink5.Text), "\")
                            ResultString &= (vbCrLf & strFilePath(UBound(strFilePath)))
                        End If
                    Else
                        ResultString &= ""
                    End If
                    frmTodoadd.tt1.SetToolTip(frmTodoadd.btn파일링크, ResultString)
                End If
            End If
            ' Reached only after the write-back has finished; modes other than "일정" and "추진" come
            ' straight here.
            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub

    ''' <summary>
    ''' Stops a running preview so the sound does not keep playing once the dialog is gone, then
    ''' disposes the form inside its own closing handler.
    ''' </summary>
    Private Sub frmLink_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If norrarixMP3.playerStatus = Player_Status.Running Then
            norrarixMP3.Stop_MP3()
        End If
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Creates the player first, since the timer and button handlers use it, then configures the
    ''' dialog from Link_Plag. Link modes copy the caller's five labels into the boxes and show
    ''' PnlLink. Alarm modes read the current sound from a tooltip, show PnlBell and shrink the form
    ''' to 150 pixels high. AcceptButton and CancelButton point at the visible panel's buttons, so
    ''' Enter and Esc act on that panel.
    ''' </summary>
    Private Sub frmLink_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        norrarixMP3 = New clsMp3
        If Link_Plag = "일정" Then
            txtLink1.Text = Trim(frmTaskadd.lbl링크1.Text)
            txtLink2.Text = Trim(frmTaskadd.lbl링크2.Text)
            txtLink3.Text = Trim(frmTaskadd.lbl링크3.Text)
            txtLink4.Text = Trim(frmTaskadd.lbl링크4.Text)
            txtLink5.Text = Trim(frmTaskadd.lbl링크5.Text)
            PnlLink.Visible = True
            PnlBell.Visible = False
            Me.Text = "일정 파일링크"
            Me.AcceptButton = btnOk
            Me.CancelButton = btnCancel

        ElseIf Link_Plag = "추진" Then
            txtLink1.Text = Trim(frmTodoadd.lbl링크1.Text)
            txtLink2.Text = Trim(frmTodoadd.lbl링크2.Text)
            txtLink3.Text = Trim(frmTodoadd.lbl링크3.Text)
            txtLink4.Text = Trim(frmTodoadd.lbl링크4.Text)
            txtLink5.Text = Trim(frmTodoadd.lbl링크5.Text)
            PnlLink.Visible = True
            PnlBell.Visible = False
            Me.Text = "추진사항 파일링크"
            Me.AcceptButton = btnOk
            Me.CancelButton = btnCancel

        ElseIf Link_Plag = "일정알람" Then
            ' The tooltip text of btn알람소리 is where the alarm sound choice is kept, and
            ' btnBellOk_Click writes it back to the same place.
            txtAlarm.Text = frmTaskadd.tt1.GetToolTip(frmTaskadd.btn알람소리)
            PnlBell.Visible = True
            PnlLink.Visible = False
            Me.Text = "일정 알람 설정"
            Me.AcceptButton = btnBellOk
            Me.CancelButton = btnBellCancel
            Me.Height = 150
        ElseIf Link_Plag = "매일알람" Then
            ' ctrButton must have been passed to the ShowDialog overload, because its tooltip on
            ' frmMailalarm holds the current sound.
            txtAlarm.Text = frmMailalarm.ToolTip1.GetToolTip(ctrButton)
            PnlBell.Visible = True
            PnlLink.Visible = False
            Me.Text = "매일 알람 설정"
            Me.AcceptButton = btnBellOk
            Me.CancelButton = btnBellCancel
            Me.Height = 150
        End If

    End Sub

    Private Sub btnTxt2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTxt2.Click
        frmTxtmemo.ShowDialog(Me, "일정2")
    End Sub

    Private Sub btnTxt3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTxt3.Click
        frmTxtmemo.ShowDialog(Me, "일정3")
    End Sub

    Private Sub btnTxt4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTxt4.Click
        frmTxtmemo.ShowDialog(Me, "일정4")
    End Sub

    Private Sub btnTxt5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTxt5.Click
        frmTxtmemo.ShowDialog(Me, "일정5")
    End Sub

    ''' <summary>
    ''' Writes the marker text "기본소리", which btnPlay_Click maps to the database default and
    ''' btnBellOk_Click stores unchanged.
    ''' </summary>
    Private Sub btnBasicBell_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBasicBell.Click
        txtAlarm.Text = "기본소리"
    End Sub

    ''' <summary>
    ''' Browses for an alarm sound, starting in the folder stored under str알람마지막폴더 when the box
    ''' holds no path. After a choice it stores the chosen file's folder back under that key, cut
    ''' from the path as in LinkFileOpen. Cancelling leaves the box and the INI unchanged.
    ''' </summary>
    Private Sub btnUserBell_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUserBell.Click
        Dim strFilePath As String() = Nothing
        Dim TmpTxt As String = ""

        Try
            TmpTxt = IIf(ReadIni(IniFileName, "fsched", "str알람마지막폴더", "") = "", My.Application.Info.DirectoryPath, ReadIni(IniFileName, "fsched", "str알람마지막폴더", "").Replace(vbNullChar, ""))

            With OFDial
                .Reset()
                If txtAlarm.Text = "" Or txtAlarm.Text = "기본소리" Then
                    .InitialDirectory = TmpTxt
                Else
                    .InitialDirectory = txtAlarm.Text
                End If
                .AddExtension = False
                .CheckFileExists = True
                .CheckPathExists = True
                .DefaultExt = ""
                .DereferenceLinks = True
                ' The first filter entry limits the list to .mp3 and .wav files, and "All Files"
                ' is offered as a second choice.
                .Filter = "음악파일(mp3,wav)|*.mp3;*.wav|All Files|*.*"
                .Multiselect = False
                .RestoreDirectory = True
                .ShowReadOnly = False
                .Title = "Select a file"
                .ValidateNames = True
                If .ShowDialog() = DialogResult.OK Then
                    txtAlarm.Text = .FileName
                Else
                    Exit Sub
                End If
            End With

            If txtAlarm.Text <> "" Then
                strFilePath = Split(Trim(txtAlarm.Text), "\")
                TmpTxt = strFilePath(UBound(strFilePath))
                TmpTxt = Strings.Left(txtAlarm.Text, Len(txtAlarm.Text) - (Len(TmpTxt) + 1))
                WriteIni(IniFileName, "fsched", "str알람마지막폴더", TmpTxt)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Text)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the chosen sound into the tooltip that Load reads it from: frmTaskadd.btn알람소리 in
    ''' "일정알람" mode, or ctrButton in "매일알람" mode. In the second mode the button caption also shows
    ''' "기본" for the default sound and "사용자" for a file. Other modes only close.
    ''' </summary>
    Private Sub btnBellOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBellOk.Click
        Select Case Link_Plag
            Case "일정알람"
                If txtAlarm.Text = "기본소리" Then
                    frmTaskadd.tt1.SetToolTip(frmTaskadd.btn알람소리, "기본소리")
                Else
                    ' File paths are stored trimmed, while "기본소리" is kept as the exact marker
                    ' text.
                    frmTaskadd.tt1.SetToolTip(frmTaskadd.btn알람소리, Trim(txtAlarm.Text))
                End If

            Case "매일알람"
                If txtAlarm.Text = "기본소리" Then
                    frmMailalarm.ToolTip1.SetToolTip(ctrButton, "기본소리")
                    ctrButton.Text = "기본"
                Else
                    frmMailalarm.ToolTip1.SetToolTip(ctrButton, Trim(txtAlarm.Text))
                    ctrButton.Text = "사용자"
                End If
        End Select
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both cancel buttons close without writing anything back, so the caller's labels and tooltips
    ''' keep their previous values.
    ''' </summary>
    Private Sub btnBellCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBellCancel.Click
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub txtAlarm_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAlarm.TextChanged

    End Sub

    ''' <summary>
    ''' Opens the link through Process_Start_Link and ignores a blank box. The buttons for links 2
    ''' to 5 do the same with their own boxes.
    ''' </summary>
    Private Sub btnLinkOpen1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLinkOpen1.Click
        If Trim(txtLink1.Text) <> "" Then Call Process_Start_Link(Trim(txtLink1.Text))
    End Sub

    Private Sub btnLinkOpen2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLinkOpen2.Click
        If Trim(txtLink2.Text) <> "" Then Call Process_Start_Link(Trim(txtLink2.Text))
    End Sub

    Private Sub btnLinkOpen3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLinkOpen3.Click
        If Trim(txtLink3.Text) <> "" Then Call Process_Start_Link(Trim(txtLink3.Text))
    End Sub

    Private Sub btnLinkOpen4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLinkOpen4.Click
        If Trim(txtLink4.Text) <> "" Then Call Process_Start_Link(Trim(txtLink4.Text))
    End Sub

    Private Sub btnLinkOpen5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLinkOpen5.Click
        If Trim(txtLink5.Text) <> "" Then Call Process_Start_Link(Trim(txtLink5.Text))
    End Sub


End Class
