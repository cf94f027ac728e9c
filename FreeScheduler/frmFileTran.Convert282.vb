Imports FreeScheduler.clscdb
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices.Marshal
Imports System.Drawing.Text
Imports System.IO


Partial Public Class frmFileTran
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validates both paths, asks for confirmation, then runs the import inside an inner Try.
    ''' Connection flags tell the error handler which connections are still open, and every exit
    ''' reopens the main database.
    ''' </summary>
    Private Sub btn변환_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn변환.Click
        Try

            ' Each path must be non-blank after trimming and must exist on disk; each failed check
            ' shows its own message and returns before anything is closed or copied.
            If Trim(txtFileName.Text) = "" Then
                MsgBox("schedule.mdb 파일이 선택되지 않았습니다. 우측 찾기 버턴을 클릭해 파일을 선택하세요.")
                Exit Sub
            End If
            If Trim(txtFileName2.Text) = "" Then
                MsgBox("schedmem.mdb 파일이 선택되지 않았습니다. 우측 찾기 버턴을 클릭해 파일을 선택하세요.")
                Exit Sub
            End If

            If My.Computer.FileSystem.FileExists(Trim(txtFileName.Text)) = False Then
                MsgBox("첫번째 선택한 schedule.mdb 파일이 존재하지 않습니다.")
                Exit Sub
            End If
            If My.Computer.FileSystem.FileExists(Trim(txtFileName2.Text)) = False Then
                MsgBox("두번째 선택한 schedmem.mdb 파일이 존재하지 않습니다.")
                Exit Sub
            End If
            ' Used only to build the confirmation text.
            Dim 선택버전 As String = ""

            ' The 2.7 option hands the whole job to Tran270 and returns whatever the user answers,
            ' so nothing below runs for it.
            If rbtn27.Checked = True Then
                선택버전 = "2.7"
                Dim Result = MsgBox("선택한 이전버전 프리스케줄러 v" & 선택버전 & " 자료파일 1 : " & txtFileName.Text & vbCrLf & "선택한 이전버전 프리스케줄러 v" & 선택버전 & " 자료파일 2 : " & txtFileName2.Text & vbCrLf & vbCrLf & "위의 파일에 있는 자료를 프리스케줄러 v3.0 자료파일로 가져옵니다." & vbCrLf & vbCrLf & vbCrLf & "자료파일을 가져오시겠습니까? ", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "확인")
                If Result = MsgBoxResult.No Then
                    Exit Sub
                Else
                    Tran270()
                End If
                Exit Sub
            End If

            ' With the 2.82 option a No answer returns. When neither option is checked, execution
            ' falls through to the import without a prompt.
            If rbtn282.Checked = True Then
                선택버전 = "2.82"
                Dim Result = MsgBox("선택한 이전버전 프리스케줄러 v" & 선택버전 & " 자료파일 1 : " & txtFileName.Text & vbCrLf & "선택한 이전버전 프리스케줄러 v" & 선택버전 & " 자료파일 2 : " & txtFileName2.Text & vbCrLf & vbCrLf & "위의 파일에 있는 자료를 프리스케줄러 v3.0 자료파일로 가져옵니다." & vbCrLf & vbCrLf & vbCrLf & "자료파일을 가져오시겠습니까? ", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "확인")
                If Result = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If

            ' The wait cursor is reset to Default on every return path below.
            Me.Cursor = Cursors.WaitCursor

            ' Scratch strings reused by every stage with a different meaning per table. Each stage
            ' assigns the ones it uses before building its SQL, so the names say nothing about the
            ' content at that point.
            Dim 비번 As String = ""
            Dim 카테고리 As String = ""
            Dim v2 As String = ""
            Dim v3 As String = ""
            Dim v4 As String = ""
            Dim v5 As String = ""
            Dim v6 As String = ""
            Dim v7 As String = ""
            Dim v8 As String = ""
            Dim 일요일 As String = ""
            Dim 월요일 As String = ""
            Dim 화요일 As String = ""
            Dim 수요일 As String = ""
            Dim 목요일 As String = ""
            Dim 금요일 As String = ""
            Dim 토요일 As String = ""

            Dim 소리 As String = ""
            Dim 시분초 As String = ""
            Dim 시분초2 As String = ""
            Dim 시분초3 As String = ""
            Dim 시분초4 As String = ""
            Dim 시분초5 As String = ""


            ' The main connection is closed before its file is copied. Every later exit calls
            ' mdl1.DbOpen again when Db_Open_Plag is False.
            If mdl1.Db_Open_Plag = True Then
                mdl1.DbClose()
            End If

            ' Working copy of the current database; the third argument lets File.Copy overwrite a
            ' leftover copy. It replaces DbFile_Path only at the very end, after all stages
            ' succeed.
            Dim DbPath As String = mdl1.DbFile_Path
            Dim ip_filename As String = My.Application.Info.DirectoryPath & "\zfs30909.mdb"
            System.IO.File.Copy(DbPath, ip_filename, True)

            ' objCDb30 opens zfs30909.mdb through |DataDirectory|, the name the copy was just
            ' written to. Its flag records that it is open so cleanup closes it once.
            Dim strDbCon30 As String = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=|DataDirectory|\zfs30909.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD; Mode=Share Deny None"
            Dim objCDb30 As New clscdb(strDbCon30)
            Dim db30단일연결Plag As Boolean = True

            ' The first old file is copied as well, because later stages rewrite codes in the old
            ' tables through the connection opened on this copy.
            DbPath = Trim(txtFileName.Text)
            ip_filename = My.Application.Info.DirectoryPath & "\zfs90909.mdb"
            System.IO.File.Copy(DbPath, ip_filename, True)
            ' objCDb90 starts as Nothing with its flag False, so if opening it fails the handler
            ' below does not try to close it.
            Dim objCDb90 As clscdb = Nothing
            Dim db90단일연결Plag As Boolean = False

            Try

                Dim strDbCon90 As String = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=|DataDirectory|\zfs90909.mdb;Jet OLEDB:Database Password=YOUR_OLD_DB_PASSWORD; Mode=Share Deny None"
                objCDb90 = New clscdb(strDbCon90)
                db90단일연결Plag = True

                Dim dr90 As OleDbDataReader
                Dim dr30 As OleDbDataReader
                Dim dr옵션 As OleDbDataReader

                Dim sql30 As String

                Dim 코드 As String = ""
                Dim 제목 As String = ""
                Dim 키값 As String = "YOUR_DES_KEY"
                Dim bl_password = ""

                ' bl_decrypt turns the stored old password into the value that is checked by
                ' frmLogin and then written to f_비번.
                Dim bl_decrypt As New Protects.DesPr(키값)

                ' Each T_Option row first passes a check on db수정일자. The value "20070325" is
                ' accepted as it is, and any other value is tested against three reject rules.
                ' Every reject closes both connections, reopens the main database and returns
                ' without copying anything back.
                dr90 = objCDb90.ExecuteReader("Select * from T_Option")
                While dr90.Read

                    If Trim(dr90("db수정일자")) = "20070325" Then
                    Else
                        ' Numeric test, exclusive at both ends: a value strictly between the two
                        ' bounds gets the message that the file must first be upgraded by running
                        ' version 2.82 on it.
                        If Val(dr90("db수정일자")) < 20070325 And Val(dr90("db수정일자")) > 20060801 Then
                            objCDb30.Close()
                            db30단일연결Plag = False
                            If mdl1.Db_Open_Plag = False Then
                                mdl1.DbOpen()
                            End If
                            MsgBox("현재 가져오고자 하는 이전버전의 파일은 아직 2.82로 업그레이드 되지 않았습니다." & vbCrLf & vbCrLf & "2.82버전을 홈페이지에서 다운로드 받아 설치한 후 가져오고자 하는 파일을 2.82버전이 설치된 폴더에 덮어쓰고 2.82를 실행시키면 자동으로 업그레이드 됩니다." & vbCrLf & vbCrLf & "그 후에 다시 [이전버전 자료가져오기]를 실행하십시오.")
                            dr90.Close()
                            objCDb90.Close()
                            db90단일연결Plag = False
                            Me.Cursor = Cursors.Default
                            Exit Sub
                        End If

                        ' Exactly "20060801" is rejected with the message to choose the 2.7
                        ' conversion instead.
                        If Trim(dr90("db수정일자")) = "20060801" Then
                            objCDb30.Close()
                            db30단일연결Plag = False
                            If mdl1.Db_Open_Plag = False Then
                                mdl1.DbOpen()
                            End If
                            MsgBox("현재 가져오고자 하는 이전버전의 파일은 2.7버전의 파일입니다." & vbCrLf & vbCrLf & "[프리스케줄러 v2.7 -> 프리스케줄러 v3.0]을 선택한 후 재 시도하세요.")
                            dr90.Close()
                            objCDb90.Close()
                            db90단일연결Plag = False
                            Me.Cursor = Cursors.Default
                            Exit Sub
                        End If

                        ' This is a string comparison; for eight-digit values it orders the same
                        ' way as the numbers. Anything below "20060801" is told to upgrade through
                        ' 2.7 first, and values above "20070325" pass all three checks.
                        If Trim(dr90("db수정일자")) < "20060801" Then
                            objCDb30.Close()
                            db30단일연결Plag = False
                            If mdl1.Db_Open_Plag = False Then
                                mdl1.DbOpen()
                            End If
                            MsgBox("현재 가져오고자 하는 이전버전의 파일은 v2.7 하위버전입니다." & vbCrLf & vbCrLf & "2.7버전을 홈페이지에서 다운로드 받아 설치한 후 이 파일을 2.7버전이 설치된 폴더에 덮어쓰고 2.7을 실행시키면 자동으로 업그레이드 됩니다." & vbCrLf & vbCrLf & "그 후에 다시 [이전버전 자료가져오기]를 실행해 [프리스케줄러 v2.7 -> 프리스케줄러 v3.0]을 선택한 후 재 시도하십시오.")
                            dr90.Close()
                            objCDb90.Close()
                            db90단일연결Plag = False
                            Me.Cursor = Cursors.Default
                            Exit Sub
                        End If

                    End If

                    bl_password = ""

                    ' A null or blank password skips the login prompt entirely.
                    If IsDBNull(dr90("db비밀번호")) = True Then
                        bl_password = ""
                    Else
                        bl_password = Trim(dr90("db비밀번호"))
                    End If

                    If Trim(bl_password) <> "" Then
                        ' The trimmed stored password is passed through ProtectSt with a salt. The
                        ' result is both the value frmLogin checks against and the value stored in
                        ' f_비번.
                        bl_password = bl_decrypt.ProtectSt(Trim(dr90("db비밀번호")), "YOUR_DES_SALT")
                        ' blnPass_Plag is cleared before the dialog, so unless frmLogin sets it to
                        ' True the import stops here with the same cleanup as the version rejects.
                        blnPass_Plag = False
                        frmLogin.ShowDialog(Me, bl_password, "tray")

                        If blnPass_Plag = False Then
                            objCDb30.Close()
                            db30단일연결Plag = False
                            If mdl1.Db_Open_Plag = False Then
                                mdl1.DbOpen()
                            End If
                            dr90.Close()
                            objCDb90.Close()
                            db90단일연결Plag = False
                            Me.Cursor = Cursors.Default
                            Exit Sub
                        End If
                    End If

                    ' DoEvents after each label change lets the form repaint during the long
                    ' loops; every stage repeats this pattern.
                    Me.Lbl진행.Text = "잠시 기다려주세요....    옵션작업중..."
                    System.Windows.Forms.Application.DoEvents()

                    비번 = bl_password
                    카테고리 = Trim(dr90("db대기상태"))

                    ' No WHERE clause, so every T_Option row in the working copy gets the password
                    ' and the db대기상태 value in f_트레이종료. Doubling single quotes is the escaping used
                    ' for every text value built into SQL below.
                    sql30 = "Update T_Option set f_비번 = '" & 비번.Replace("'", "''") & "',f_트레이종료 = '" & 카테고리.Replace("'", "''") & "'"
                    Dim i As Integer = objCDb30.ExecuteNonQuery(sql30)
                End While

                dr90.Close()
                '알람관리
                dr90 = objCDb90.ExecuteReader("Select * from T_Alarm order by val(db순서)")
                '프리 ver 3.0 자료 만들기 쿼리문
                While dr90.Read

                    ' Rows are ordered by Val(db순서), so the first value above 33 ends the loop and
                    ' order numbers 0 to 33 are converted. Each row updates the existing
                    ' T_Mailalarm row whose f_순서 is db순서 plus one (db순서 5 gives '6'). Str puts a
                    ' leading space before non-negative numbers, hence the Trim.
                    If Val(dr90("db순서")) > 33 Then
                        Exit While
                    End If

                    코드 = If(IsDBNull(dr90("db순서")) = True, "", Trim(Str(Val(dr90("db순서")) + 1)))

                    ' A null or blank flag becomes "0"; the same rule is applied to each weekday
                    ' column below.
                    If IsDBNull(dr90("db사용")) = True Then
                        카테고리 = "0"
                    Else
                        카테고리 = IIf(Trim(dr90("db사용")) = "", "0", Trim(dr90("db사용")))
                    End If

                    v2 = If(IsDBNull(dr90("db설명")) = True, "", Trim(dr90("db설명")))

                    Me.Lbl진행.Text = "잠시 기다려주세요....    매일의 알람 작업중 : " & v2
                    System.Windows.Forms.Application.DoEvents()

                    ' db일요일 to db금요일 land in v3 to v8 and go to f_일 to f_금 in that order.
                    If IsDBNull(dr90("db일요일")) = True Then
                        v3 = "0"
                    Else
                        v3 = IIf(Trim(dr90("db일요일")) = "", "0", Trim(dr90("db일요일")))
                    End If

                    If IsDBNull(dr90("db월요일")) = True Then
                        v4 = "0"
                    Else
                        v4 = IIf(Trim(dr90("db월요일")) = "", "0", Trim(dr90("db월요일")))
                    End If

                    If IsDBNull(dr90("db화요일")) = True Then
                        v5 = "0"
                    Else
                        v5 = IIf(Trim(dr90("db화요일")) = "", "0", Trim(dr90("db화요일")))
                    End If

                    If IsDBNull(dr90("db수요일")) = True Then
                        v6 = "0"
                    Else
                        v6 = IIf(Trim(dr90("db수요일")) = "", "0", Trim(dr90("db수요일")))
                    End If

                    If IsDBNull(dr90("db목요일")) = True Then
                        v7 = "0"
                    Else
                        v7 = IIf(Trim(dr90("db목요일")) = "", "0", Trim(dr90("db목요일")))
                    End If

                    If IsDBNull(dr90("db금요일")) = True Then
                        v8 = "0"
                    Else
                        v8 = IIf(Trim(dr90("db금요일")) = "", "0", Trim(dr90("db금요일")))
                    End If


                    ' db토요일 is held in the variable 일요일 and written to f_토.
                    If IsDBNull(dr90("db토요일")) = True Then
                        일요일 = "0"
                    Else
                        일요일 = IIf(Trim(dr90("db토요일")) = "", "0", Trim(dr90("db토요일")))
                    End If

                    소리 = "기본소리"

                    시분초 = If(IsDBNull(dr90("db시분초")) = True, "00000n", Trim(dr90("db시분초")))

                    시분초2 = If(IsDBNull(dr90("db시분초2")) = True, "00000n", Trim(dr90("db시분초2")))

                    시분초3 = If(IsDBNull(dr90("db시분초3")) = True, "00000n", Trim(dr90("db시분초3")))

                    시분초4 = If(IsDBNull(dr90("db시분초4")) = True, "00000n", Trim(dr90("db시분초4")))

                    시분초5 = If(IsDBNull(dr90("db시분초5")) = True, "00000n", Trim(dr90("db시분초5")))


                    ' Missing time slots are written as "00000n" and the sound is always 기본소리.
                    ' This is an UPDATE, so an order number without a matching T_Mailalarm row
                    ' changes nothing.
                    sql30 = "Update T_Mailalarm set f_사용 = '" & 카테고리.Replace("'", "''") & "',f_내용 = '" & v2.Replace("'", "''") & "',f_일 = '" & v3.Replace("'", "''") & "',f_월 = '" & v4.Replace("'", "''") & "',f_화 = '" & v5.Replace("'", "''") & "',f_수 = '" & v6.Replace("'", "''") & "',f_목 = '" & v7.Replace("'", "''") & "',f_금 = '" & v8.Replace("'", "''") & "',f_토 = '" & 일요일.Replace("'", "''") & "',f_소리 = '" & 소리 & "',f_시분초1 = '" & 시분초.Replace("'", "''") & "',f_시분초2 = '" & 시분초2.Replace("'", "''") & "',f_시분초3 = '" & 시분초3.Replace("'", "''") & "',f_시분초4 = '" & 시분초4.Replace("'", "''") & "',f_시분초5 = '" & 시분초5.Replace("'", "''") & "'where f_순서 = '" & 코드 & "'"

                    Dim i As Integer = objCDb30.ExecuteNonQuery(sql30)

                End While

                dr90.Close()

                '카테고리
                Dim 증가값 As String = ""
                Dim 카테고리코드 As String = ""

                ' Before any category is added, the shared counter f_카테고리증가값 is raised to at least
                ' 200. For example, a stored 15 gives 16, which is below 200, so the counter
                ' becomes 200 and the first new code is t201. A stored 250 is left alone.
                dr옵션 = objCDb30.ExecuteReader("Select f_카테고리증가값 from T_Option")
                If dr옵션.Read Then

                    증가값 = Trim(Str(Val(dr옵션("f_카테고리증가값")) + 1))

                    If Val(증가값) < 200 Then
                        sql30 = "Update T_Option set f_카테고리증가값 = '200'"
                        Dim i As Integer = objCDb30.ExecuteNonQuery(sql30)
                    End If

                End If
                dr옵션.Close()

                ' For each old category, the name is looked up among the working copy's categories
                ' with f_소속 '특기'. Both branches take the next counter value as the new code, write
                ' the counter back, and point the old copy's T_Holiday rows at that number.
                dr90 = objCDb90.ExecuteReader("Select * from T_Categori order by dbCode")
                '프리 ver 3.0 자료 만들기 쿼리문
                While dr90.Read

                    코드 = If(IsDBNull(dr90("db소속")) = True, "", Trim(dr90("db소속")))
                    카테고리 = If(IsDBNull(dr90("dbCode")) = True, "t1", Trim(dr90("dbCode")))
                    카테고리 = LCase(카테고리)
                    v2 = If(IsDBNull(dr90("db이름")) = True, "", Trim(dr90("db이름")))
                    ' f_필터 is always "1" for inserted categories.
                    v3 = "1"

                    Me.Lbl진행.Text = "잠시 기다려주세요....    카테고리 작업중 : " & v2
                    System.Windows.Forms.Application.DoEvents()

                    Dim 새코드 As String = ""

                    dr30 = objCDb30.ExecuteReader("Select * from T_Categori where f_소속 = '특기' and f_이름 = '" & v2.Replace("'", "''") & "'")

                    ' A same-named category already exists. It gets the new code, and T_Holiday
                    ' rows in the working copy that used its former code (새코드) move to the new
                    ' code, so existing entries stay attached to it.
                    If dr30.Read Then
                        새코드 = Trim(dr30("f_코드"))

                        ' Counter step: read, add one, build the code, store the number. For
                        ' example, counter 200 gives 증가값 "201", code "t201", and 201 is written
                        ' back.
                        dr옵션 = objCDb30.ExecuteReader("Select f_카테고리증가값 from T_Option")

                        If dr옵션.Read Then

                            증가값 = Trim(Str(Val(dr옵션("f_카테고리증가값")) + 1))

                            카테고리코드 = "t" & 증가값

                        End If
                        dr옵션.Close()

                        sql30 = "Update T_Option set f_카테고리증가값 = '" & Trim(Str(증가값)) & "'"
                        Dim i As Integer = objCDb30.ExecuteNonQuery(sql30)

                        sql30 = "Update T_Categori set f_코드 = '" & 카테고리코드 & "'where f_소속 = '특기' and f_이름 = '" & v2.Replace("'", "''") & "'"
                        i = objCDb30.ExecuteNonQuery(sql30)

                        sql30 = "Update T_Holiday set f_카테고리 = '" & 카테고리코드 & "'where f_카테고리 = '" & 새코드.Replace("'", "''") & "'"
                        i = objCDb30.ExecuteNonQuery(sql30)

                        ' Runs on the old copy. T_Holiday.db종류 values equal to the upper-cased old
                        ' dbCode are replaced by the bare counter number, e.g. "T3" becomes "201".
                        ' The T_Holiday stage later prefixes "t", giving "t201", which matches the
                        ' code assigned here, so this must run before that stage.
                        sql30 = "Update T_Holiday set db종류 = '" & 증가값 & "'where db종류= '" & UCase(카테고리).Replace("'", "''") & "'"
                        i = objCDb90.ExecuteNonQuery(sql30)

                    Else
                        ' Not found: a new category is inserted with f_소속 taken from the old db소속
                        ' value. If T_Option has no row, the code falls back to "t1" while 증가값
                        ' keeps its previous value.
                        dr옵션 = objCDb30.ExecuteReader("Select f_카테고리증가값 from T_Option")


                        If dr옵션.Read Then

                            증가값 = Trim(Str(Val(dr옵션("f_카테고리증가값")) + 1))
                            카테고리코드 = "t" & 증가값

                        Else
                            카테고리코드 = "t1"

                        End If

                        dr옵션.Close()

                        sql30 = "Update T_Option set f_카테고리증가값 = '" & Trim(Str(증가값)) & "'"
                        Dim i As Integer = objCDb30.ExecuteNonQuery(sql30)

                        sql30 = "insert into T_Categori (f_소속,f_코드,f_이름,f_필터)values ('" & 코드.Replace("'", "''") & "','" & 카테고리코드 & "','" & v2.Replace("'", "''") & "','" & v3 & "')"
                        Dim t1 As Integer = objCDb30.ExecuteNonQuery(sql30)

                        sql30 = "Update T_Holiday set db종류 = '" & 증가값 & "'where db종류= '" & UCase(카테고리).Replace("'", "''") & "'"
                        i = objCDb90.ExecuteNonQuery(sql30)
                    End If

                    ' dr30 is closed on every pass because the next row opens a new reader on the
                    ' same variable.
                    dr30.Close()

                End While
                dr90.Close()

                '일메모

                dr90 = objCDb90.ExecuteReader("Select * from T_Daymemo order by db년월일")

                '프리 ver 3.0 자료 만들기 쿼리문
                While dr90.Read

                    코드 = If(IsDBNull(dr90("db일메모")) = True, "", Trim(dr90("db일메모")))
                    카테고리 = If(IsDBNull(dr90("db년월일")) = True, "", Trim(dr90("db년월일")))
                    ' f_입력일시 is the date with "000000" appended, giving a 14-digit yyyyMMddHHmmss
                    ' value at midnight. If the working copy already has a memo for that date its
                    ' text is replaced; otherwise a row is inserted.
                    v2 = 카테고리 & "000000"

                    Me.Lbl진행.Text = "잠시 기다려주세요....    일메모 작업중 : " & 카테고리
                    System.Windows.Forms.Application.DoEvents()

                    dr30 = objCDb30.ExecuteReader("Select f_id from T_Daymemo where f_년월일 = '" & 카테고리.Replace("'", "''") & "'")

                    If dr30.Read Then
                        sql30 = "Update T_Daymemo set f_일메모 = '" & 코드.Replace("'", "''") & "',f_입력일시 = '" & v2.Replace("'", "''") & "'where f_년월일 = '" & 카테고리.Replace("'", "''") & "'"
                        Dim t1 As Integer = objCDb30.ExecuteNonQuery(sql30)
                    Else
                        sql30 = "insert into T_Daymemo (f_년월일,f_일메모,f_입력일시)values ('" & 카테고리.Replace("'", "''") & "','" & 코드.Replace("'", "''") & "','" & v2.Replace("'", "''") & "')"
                        Dim t1 As Integer = objCDb30.ExecuteNonQuery(sql30)
                    End If

                    dr30.Close()

                End While
                dr90.Close()

                '월메모
                dr90 = objCDb90.ExecuteReader("Select * from T_Monmemo order by db년월")

                '프리 ver 3.0 자료 만들기 쿼리문
                While dr90.Read

                    코드 = If(IsDBNull(dr90("db메모")) = True, "", Trim(dr90("db메모")))
                    카테고리 = If(IsDBNull(dr90("db년월")) = True, "", Trim(dr90("db년월")))
                    ' Month memos get "01000000" appended to the yyyyMM value, i.e. midnight on
                    ' the first day. The same update-or-insert rule is applied against
                    ' T_Monthmemo.
                    v2 = 카테고리 & "01000000"

                    Me.Lbl진행.Text = "잠시 기다려주세요....    월메모 작업중 : " & 카테고리
                    System.Windows.Forms.Application.DoEvents()

                    dr30 = objCDb30.ExecuteReader("Select f_id from T_Monthmemo where f_년월 = '" & 카테고리.Replace("'", "''") & "'")

                    If dr30.Read Then
                        sql30 = "Update T_Monthmemo set f_월메모 = '" & 코드.Replace("'", "''") & "',f_입력일시 = '" & v2.Replace("'", "''") & "'where f_년월 = '" & 카테고리.Replace("'", "''") & "'"
                        Dim t1 As Integer = objCDb30.ExecuteNonQuery(sql30)
                    Else
                        sql30 = "insert into T_Monthmemo (f_년월,f_월메모,f_입력일시)values ('" & 카테고리.Replace("'", "''") & "','" & 코드.Replace("'", "''") & "','" & v2.Replace("'", "''") & "')"
                        Dim t1 As Integer = objCDb30.ExecuteNonQuery(sql30)
                    End If

                    dr30.Close()

                End While
                dr90.Close()

                '일정테이블

                Dim 난수 As Short = "1234"

                ' Task-stage scratch. 이전문자 holds the previous row's link string and 임시문자 the new
                ' link value built for it; 이전문자 starts at "001122", so the first row is compared
                ' against that value.
                Dim 연결문자01 As String = ""
                Dim v9 As String = ""
                Dim v0 As String = ""
                Dim v1 As String = ""

                Dim 이전문자 As String = "001122"
                Dim 현재문자 As String = ""
                Dim 임시문자 As String = ""
                Dim 이전일정코드 As String = ""
                Dim 일정코드 As String


                ' Ordering by db연결문자 puts rows that share a link string next to each other, which
                ' the grouping below depends on.
                dr90 = objCDb90.ExecuteReader("Select * from T_Task order by db연결문자")

                '프리 ver 3.0 자료 만들기 쿼리문
                While dr90.Read

                    ' Null date, time and text fall back to the fixed defaults shown.
                    v8 = If(IsDBNull(dr90("db년월일")) = True, "20080101", Trim(dr90("db년월일")))
                    v5 = If(IsDBNull(dr90("db시분초")) = True, "000000", Trim(dr90("db시분초")))
                    v2 = If(IsDBNull(dr90("db일정내용")) = True, "내용없음", Trim(dr90("db일정내용")))
                    현재문자 = If(IsDBNull(dr90("db연결문자")) = True, "", Trim(dr90("db연결문자")))

                    ' Same link string as the previous row: the value already built is reused, so
                    ' a group of linked old tasks keeps one shared f_연결문자.
                    If 현재문자 = 이전문자 Then
                        v3 = 임시문자
                    Else

                        ' A blank link string stores "" and resets both memories, so the next
                        ' non-blank row starts a new group. GoTo skips the code generation.
                        If Trim(현재문자) = "" Then
                            v3 = ""
                            이전문자 = "001122"
                            임시문자 = ""
                            GoTo 전환
                        End If

                        이전문자 = 현재문자
                        임시문자 = Mid(현재문자, 1, 14)

                        ' Randomize seeds from the system timer. Int(9998 * Rnd() + 1) ranges from
                        ' 1 to 9998 and is formatted to four digits.
                        Randomize() '시드가 입력되지 않으면 자동으로 작동

                        난수 = Int(9998 * Rnd() + 1)

                        임시문자 = 임시문자 & "-" & Format(난수, "0000")
                        ' New value = first 14 characters, a dash, the random number, a dash,
                        ' characters 15 to 22. For example, "AAAAAAAAAAAAAABBBBBBBB" with 427
                        ' becomes "AAAAAAAAAAAAAA-0427-BBBBBBBB". Mid returns only the characters
                        ' that exist, so a shorter string gives shorter pieces.
                        v3 = 임시문자 & "-" & Mid(현재문자, 15, 8)
                        임시문자 = v3
                    End If
전환:
                    ' Flag columns default to "0" when null.
                    v9 = If(IsDBNull(dr90("db완료")) = True, "0", Trim(dr90("db완료")))
                    연결문자01 = If(IsDBNull(dr90("db이전예고일")) = True, "0", Trim(dr90("db이전예고일")))
                    v0 = If(IsDBNull(dr90("db이후예고일")) = True, "0", Trim(dr90("db이후예고일")))
                    v1 = If(IsDBNull(dr90("db항목강조")) = True, "0", Trim(dr90("db항목강조")))
                    v6 = If(IsDBNull(dr90("db알람")) = True, "0", Trim(dr90("db알람")))
                    v4 = If(IsDBNull(dr90("db링크유무")) = True, "0", Trim(dr90("db링크유무")))
                    이전일정코드 = If(IsDBNull(dr90("db일정코드")) = True, "", Trim(dr90("db일정코드")))

                    Me.Lbl진행.Text = "잠시 기다려주세요....    일정테이블 작업중 " & Strings.Left(v2, 10)
                    System.Windows.Forms.Application.DoEvents()

                    ' Every task goes to category 'i0' with a fixed colour, f_하루종일 '0' and
                    ' priority '9'. f_종료시간 repeats the start time v5, and f_입력일시 is the date
                    ' followed by the time.
                    sql30 = "insert into T_Task (f_년월일,f_시분초,f_일정내용,f_카테고리,f_연결문자,f_완료,f_이전예고일,f_이후예고일,f_글자굵게,f_글자색,f_알람유무,f_링크유무,f_종료시간,f_하루종일,f_우선순위,f_입력일시)values ('" & v8.Replace("'", "''") & "','" & v5.Replace("'", "''") & "','" & v2.Replace("'", "''") & "','i0','" & v3.Replace("'", "''") & "','" & v9.Replace("'", "''") & "','" & 연결문자01.Replace("'", "''") & "','" & v0.Replace("'", "''") & "','" & v1.Replace("'", "''") & "','-16777216','" & v6.Replace("'", "''") & "','" & v4.Replace("'", "''") & "','" & v5.Replace("'", "''") & "','0','9','" & (v8 & v5).Replace("'", "''") & "')"

                    Dim i5 As Integer = objCDb30.ExecuteNonQuery(sql30)

                    If v4 = "1" Or v6 = "1" Then

                        ' The new task's id is read as max(f_id) right after the insert, so it
                        ' depends on that insert having the highest id. It becomes the key for the
                        ' links and alarm below.
                        sql30 = "select max(f_id) from T_Task"
                        일정코드 = Trim(Str(CInt(objCDb30.ExecuteScalar(sql30))))

                        If v4 = "1" Then

                            ' Links come from the old T_Link row matching the old db일정코드. Each
                            ' non-empty link 1 to 3 becomes a T_Link row with f_순서 1 to 3 and f_구분
                            ' '일정'; 소리, 시분초 and 시분초2 are only scratch here.
                            dr30 = objCDb90.ExecuteReader("Select * from T_Link where db일정코드 = '" & 이전일정코드.Replace("'", "''") & "'")

                            If dr30.Read Then

                                소리 = If(IsDBNull(dr30("db링크1")) = True, "", Trim(dr30("db링크1")))
                                If 소리 <> "" Then
                                    sql30 = "insert into T_Link (f_링크,f_코드,f_순서,f_구분)values ('" & 소리.Replace("'", "''") & "','" & 일정코드 & "','1','일정')"
                                    i5 = objCDb30.ExecuteNonQuery(sql30)
                                End If

                                시분초 = If(IsDBNull(dr30("db링크2")) = True, "", Trim(dr30("db링크2")))
                                If 시분초 <> "" Then
                                    sql30 = "insert into T_Link (f_링크,f_코드,f_순서,f_구분)values ('" & 시분초.Replace("'", "''") & "','" & 일정코드 & "','2','일정')"
                                    i5 = objCDb30.ExecuteNonQuery(sql30)
                                End If

                                시분초2 = If(IsDBNull(dr30("db링크3")) = True, "", Trim(dr30("db링크3")))
                                If 시분초2 <> "" Then
                                    sql30 = "insert into T_Link (f_링크,f_코드,f_순서,f_구분)values ('" & 시분초2.Replace("'", "''") & "','" & 일정코드 & "','3','일정')"
                                    i5 = objCDb30.ExecuteNonQuery(sql30)
                                End If

                            End If
                            dr30.Close()
                        End If

                        If Trim(v6) = "1" Then
                            ' Only the first alarm time of the old T_HalAlarm row is carried over,
                            ' with its minutes-before value and a fixed sound. An empty first time
                            ' adds no alarm row even though the task keeps its alarm flag.
                            dr30 = objCDb90.ExecuteReader("Select * from T_HalAlarm where db일정코드 = '" & 이전일정코드.Replace("'", "''") & "'")

                            If dr30.Read Then

                                시분초2 = If(IsDBNull(dr30("db알람시간1")) = True, "", Trim(dr30("db알람시간1")))
                                If 시분초2 <> "" Then

                                    시분초3 = If(IsDBNull(dr30("db알람몇분전1")) = True, "", Trim(dr30("db알람몇분전1")))

                                    시분초4 = "기본소리"

                                    sql30 = "insert into T_HalAlarm (f_일정코드,f_알람시간,f_알람몇분전,f_알람소리)values ('" & 일정코드 & "','" & 시분초2.Replace("'", "''") & "','" & 시분초3.Replace("'", "''") & "','" & 시분초4 & "')"
                                    Dim i6 As Integer = objCDb30.ExecuteNonQuery(sql30)
                                End If
                            End If
                            dr30.Close()
                        End If
                    End If

                End While
                dr90.Close()

                '추진사항 테이블

                dr90 = objCDb90.ExecuteReader("Select * from T_TodoTask")

                '프리 ver 3.0 자료 만들기 쿼리문
                While dr90.Read

                    v2 = If(IsDBNull(dr90("db내용")) = True, "", Trim(dr90("db내용")))
                    v9 = If(IsDBNull(dr90("db완료")) = True, "0", Trim(dr90("db완료")))
                    v1 = If(IsDBNull(dr90("db항목강조")) = True, "0", Trim(dr90("db항목강조")))
                    v3 = If(IsDBNull(dr90("db링크")) = True, "", Trim(dr90("db링크")))
                    v4 = If(IsDBNull(dr90("db링크2")) = True, "", Trim(dr90("db링크2")))
                    v5 = If(IsDBNull(dr90("db링크3")) = True, "", Trim(dr90("db링크3")))

                    'v6
                    If v9 = "1" Then
                        ' A completed row (db완료 "1") gets the import time as yyyyMMddHHmmss
                        ' completion time and state "100". Other rows get no completion time and
                        ' state "0".
                        v6 = Format(Now.Date.Year, "0000") & Format(Now.Date.Month, "00") & Format(Now.Date.Day, "00") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")
                        v7 = "100"
                    Else
                        v6 = ""
                        ' f_입력일시 below is always the import time, since the old row supplies none.
                        v7 = "0"
                    End If
                    'v8
                    v8 = Format(Now.Date.Year, "0000") & Format(Now.Date.Month, "00") & Format(Now.Date.Day, "00") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")

                    '링크유무
                    If v3 = "" And v4 = "" And v5 = "" Then
                        ' f_링크유무 is "1" when at least one of the three links is non-empty.
                        v0 = "0"
                    Else
                        v0 = "1"
                    End If

                    Me.Lbl진행.Text = "잠시 기다려주세요....    추진사항 테이블 작업중 : " & Strings.Left(v2, 10)
                    System.Windows.Forms.Application.DoEvents()

                    sql30 = "insert into T_TodoTask (f_추진내용,f_카테고리,f_시작일시,f_예정일시,f_완료일시,f_입력일시,f_글자굵게,f_글자색,f_우선순위,f_상태,f_완료,f_링크유무)values ('" & v2.Replace("'", "''") & "','i0','','','" & v6 & "','" & v8 & "','" & v1.Replace("'", "''") & "','-16777216','9','" & v7 & "','" & v9.Replace("'", "''") & "','" & v0 & "')"

                    Dim i7 As Integer = objCDb30.ExecuteNonQuery(sql30)

                    If v0 = "1" Then
                        ' Same max(f_id) lookup as for tasks. Links are stored with f_구분 '추진' and
                        ' f_순서 taken from their position, so a row with only db링크3 yields one link
                        ' with f_순서 '3'.
                        sql30 = "select max(f_id) from T_TodoTask"
                        일정코드 = Trim(Str(CInt(objCDb30.ExecuteScalar(sql30))))
                        If v3 <> "" Then

                            sql30 = "insert into T_Link (f_링크,f_코드,f_순서,f_구분)values ('" & v3.Replace("'", "''") & "','" & 일정코드 & "','1','추진')"
                            i7 = objCDb30.ExecuteNonQuery(sql30)

                        End If

                        If v4 <> "" Then

                            sql30 = "insert into T_Link (f_링크,f_코드,f_순서,f_구분)values ('" & v4.Replace("'", "''") & "','" & 일정코드 & "','2','추진')"
                            i7 = objCDb30.ExecuteNonQuery(sql30)

                        End If

                        If v5 <> "" Then

                            sql30 = "insert into T_Link (f_링크,f_코드,f_순서,f_구분)values ('" & v5.Replace("'", "''") & "','" & 일정코드 & "','3','추진')"
                            i7 = objCDb30.ExecuteNonQuery(sql30)

                        End If

                    End If

                End While
                dr90.Close()

                '특기사항
                dr90 = objCDb90.ExecuteReader("Select * from T_Holiday order by db년월일")

                '프리 ver 3.0 자료 만들기 쿼리문
                While dr90.Read


                    v8 = If(IsDBNull(dr90("db년월일")) = True, "", Trim(dr90("db년월일")))
                    ' Every T_Holiday row gets the fixed time "000000".
                    v5 = "000000"
                    v2 = If(IsDBNull(dr90("db기념일제목")) = True, "", Trim(dr90("db기념일제목")))
                    ' If the count query built from the title throws, the title is stored one
                    ' character shorter. The same probe-and-trim is applied to the address-book
                    ' group name and to most contact fields below.
                    Try
                        sql30 = "Select count(id) from T_Holiday where db기념일제목 = '" & v2.Replace("'", "''") & "'"
                        Dim t4 As Int32 = objCDb90.ExecuteScalar(sql30)
                    Catch ex As Exception
                        v2 = Strings.Left(v2, Len(v2) - 1)
                    End Try

                    v3 = If(IsDBNull(dr90("db음력")) = True, "", Trim(dr90("db음력")))
                    v4 = If(IsDBNull(dr90("db반복")) = True, "", Trim(dr90("db반복")))
                    v9 = If(IsDBNull(dr90("db주순서")) = True, "", Trim(dr90("db주순서")))
                    연결문자01 = If(IsDBNull(dr90("db요일")) = True, "", Trim(dr90("db요일")))
                    ' The category code is built from db종류, which the category stage rewrote to
                    ' the counter number, so "201" becomes "t201". A db종류 that matched no old
                    ' category keeps its value with "t" in front, and a null gives just "t".
                    v0 = If(IsDBNull(dr90("db종류")) = True, "", Trim(dr90("db종류")))
                    v0 = "t" & v0
                    v1 = If(IsDBNull(dr90("db예고일")) = True, "", Trim(dr90("db예고일")))
                    ' f_이후예고일 is always "0". The fixed 화요일, 수요일 and 목요일 values fill f_알람구분, f_글자색
                    ' and f_글자굵게.
                    v6 = "0"

                    If IsDBNull(dr90("db특기연결1")) = True Then
                        v7 = ""
                    Else
                        v7 = Trim(dr90("db특기연결1"))
                    End If


                    ' db특기연결2 goes into 일요일 and db주년표시 into 월요일, and then into the matching f_
                    ' columns.
                    If IsDBNull(dr90("db특기연결2")) = True Then
                        일요일 = ""
                    Else
                        일요일 = Trim(dr90("db특기연결2"))
                    End If

                    If IsDBNull(dr90("db주년표시")) = True Then
                        월요일 = ""
                    Else
                        월요일 = Trim(dr90("db주년표시"))
                    End If

                    화요일 = "0"
                    수요일 = "-16777216"
                    목요일 = "0"

                    Me.Lbl진행.Text = "잠시 기다려주세요....    특기사항테이블 작업중 : " & v2
                    System.Windows.Forms.Application.DoEvents()

                    sql30 = "insert into T_Holiday (f_년월일,f_시분초,f_특기내용,f_음력,f_반복,f_주순서,f_요일,f_카테고리,f_이전예고일,f_이후예고일,f_특기연결1,f_특기연결2,f_주년표시,f_알람구분,f_글자색,f_글자굵게)values ('" & v8.Replace("'", "''") & "','" & v5 & "','" & v2.Replace("'", "''") & "','" & v3.Replace("'", "''") & "','" & v4.Replace("'", "''") & "','" & v9.Replace("'", "''") & "','" & 연결문자01.Replace("'", "''") & "','" & v0.Replace("'", "''") & "','" & v1.Replace("'", "''") & "','" & v6 & "','" & v7.Replace("'", "''") & "','" & 일요일.Replace("'", "''") & "','" & 월요일.Replace("'", "''") & "','" & 화요일 & "','" & 수요일 & "','" & 목요일 & "')"

                    Dim i8 As Integer = objCDb30.ExecuteNonQuery(sql30)

                End While
                dr90.Close()

                ' The first old copy must be closed before the second file is copied over the same
                ' working name; the connection variable and its flag are reused for it.
                objCDb90.Close()
                db90단일연결Plag = False

                '메모관리
                DbPath = Trim(txtFileName2.Text)

                ip_filename = My.Application.Info.DirectoryPath & "\zfs90909.mdb"
                System.IO.File.Copy(DbPath, ip_filename, True)

                strDbCon90 = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=|DataDirectory|\zfs90909.mdb;Jet OLEDB:Database Password=YOUR_OLD_DB_PASSWORD; Mode=Share Deny None"
                objCDb90 = New clscdb(strDbCon90)
                db90단일연결Plag = True

                '주소록 그룹

                dr90 = objCDb90.ExecuteReader("Select * from T_Group order by db그룹코드")
                '프리 ver 3.0 자료 만들기 쿼리문
                While dr90.Read


                    ' Address-book groups repeat the category scheme with prefix "j" and f_소속
                    ' '주소록', drawing on the same f_카테고리증가값 counter. Group numbers therefore
                    ' continue after the category numbers: if categories ended at 205, the first
                    ' group becomes j206. No 200 minimum is applied here.
                    v3 = "주소록"
                    ' Group codes are lowered for matching in the working copy and upper-cased
                    ' again to match old T_Juso.db그룹코드 values.
                    v8 = If(IsDBNull(dr90("db그룹코드")) = True, "j1", Trim(dr90("db그룹코드")))
                    v8 = LCase(v8)

                    v2 = If(IsDBNull(dr90("db그룹이름")) = True, "", Trim(dr90("db그룹이름")))
                    Try
                        sql30 = "Select count(id) from T_Group where db그룹이름 = '" & v2.Replace("'", "''") & "'"
                        Dim t4 As Int32 = objCDb90.ExecuteScalar(sql30)

                    Catch ex As Exception
                        v2 = Strings.Left(v2, Len(v2) - 1)
                    End Try

                    ' f_필터 is always "1" for inserted groups.
                    v1 = "1"

                    Me.Lbl진행.Text = "잠시 기다려주세요....    주소록 그룹 작업중 : " & v2
                    System.Windows.Forms.Application.DoEvents()

                    Dim 이전코드 As String = ""

                    dr30 = objCDb30.ExecuteReader("Select * from T_Categori where f_소속 = '주소록' and f_이름 = '" & v2.Replace("'", "''") & "'")

                    ' A same-named group already exists. It is recoded, and contacts already in
                    ' the working copy's T_Juso move from its former code to the new one.
                    If dr30.Read Then
                        이전코드 = Trim(dr30("f_코드"))

                        dr옵션 = objCDb30.ExecuteReader("Select f_카테고리증가값 from T_Option")

                        If dr옵션.Read Then

                            증가값 = Trim(Str(Val(dr옵션("f_카테고리증가값")) + 1))

                            카테고리코드 = "j" & 증가값

                        Else
                            카테고리코드 = "j1"
                        End If
                        dr옵션.Close()

                        sql30 = "Update T_Option set f_카테고리증가값 = '" & Trim(Str(증가값)) & "'"
                        Dim i As Integer = objCDb30.ExecuteNonQuery(sql30)

                        sql30 = "Update T_Categori set f_코드 = '" & 카테고리코드 & "'where f_소속 = '주소록' and f_이름 = '" & v2.Replace("'", "''") & "'"
                        i = objCDb30.ExecuteNonQuery(sql30)

                        sql30 = "Update T_Juso set f_그룹 = '" & 카테고리코드 & "'where f_그룹 = '" & 이전코드.Replace("'", "''") & "'"
                        i = objCDb30.ExecuteNonQuery(sql30)

                        ' On the old copy, contacts of this group get the full new code, e.g.
                        ' "j206", not just the number as T_Holiday did. The contact stage copies
                        ' db그룹코드 into f_그룹 unchanged.
                        sql30 = "Update T_Juso set db그룹코드 = '" & 카테고리코드 & "'where db그룹코드= '" & UCase(v8).Replace("'", "''") & "'"
                        i = objCDb90.ExecuteNonQuery(sql30)

                    Else
                        dr옵션 = objCDb30.ExecuteReader("Select f_카테고리증가값 from T_Option")


                        If dr옵션.Read Then

                            증가값 = Trim(Str(Val(dr옵션("f_카테고리증가값")) + 1))
                            카테고리코드 = "j" & 증가값
                        Else
                            카테고리코드 = "j1"
                        End If

                        dr옵션.Close()

                        sql30 = "Update T_Option set f_카테고리증가값 = '" & Trim(Str(증가값)) & "'"
                        Dim i As Integer = objCDb30.ExecuteNonQuery(sql30)

                        sql30 = "insert into T_Categori (f_소속,f_코드,f_이름,f_필터)values ('" & v3 & "','" & 카테고리코드 & "','" & v2.Replace("'", "''") & "','" & v1 & "')"
                        Dim t1 As Integer = objCDb30.ExecuteNonQuery(sql30)

                        sql30 = "Update T_Juso set db그룹코드 = '" & 카테고리코드 & "'where db그룹코드= '" & UCase(v8).Replace("'", "''") & "'"
                        i = objCDb90.ExecuteNonQuery(sql30)
                    End If

                    dr30.Close()

                End While
                dr90.Close()
                '주소록 자료 

                Dim v10 As String = ""
                ' These and the weekday-named strings carry the contact fields; the insert below
                ' shows which column each one feeds.
                Dim v11 As String = ""
                Dim v12 As String = ""
                Dim v13 As String = ""
                Dim v14 As String = ""
                Dim v15 As String = ""
                Dim v16 As String = ""
                Dim v17 As String = ""
                Dim v18 As String = ""

                dr90 = objCDb90.ExecuteReader("Select * from T_Juso order by db입력일자")

                '프리 ver 3.0 자료 만들기 쿼리문
                While dr90.Read

                    코드 = If(IsDBNull(dr90("db그룹코드")) = True, "j1", Trim(dr90("db그룹코드")))
                    ' A contact with no group gets "j1".
                    v8 = If(IsDBNull(dr90("db입력일자")) = True, "20080101", Trim(dr90("db입력일자")))
                    v2 = If(IsDBNull(dr90("db성명")) = True, "", Trim(dr90("db성명")))
                    Try
                        sql30 = "Select count(id) from T_Juso where db회사주소 = '" & v2.Replace("'", "''") & "'"
                        Dim t4 As Int32 = objCDb90.ExecuteScalar(sql30)

                    Catch ex As Exception

                        v2 = Strings.Left(v2, Len(v2) - 1)

                    End Try

                    v3 = If(IsDBNull(dr90("db직책")) = True, "", Trim(dr90("db직책")))
                    Try
                        sql30 = "Select count(id) from T_Juso where db회사주소 = '" & v3.Replace("'", "''") & "'"
                        Dim t4 As Int32 = objCDb90.ExecuteScalar(sql30)

                    Catch ex As Exception

                        v3 = Strings.Left(v3, Len(v3) - 1)

                    End Try

                    v4 = If(IsDBNull(dr90("db회사")) = True, "", Trim(dr90("db회사")))
                    Try
                        sql30 = "Select count(id) from T_Juso where db회사주소 = '" & v4.Replace("'", "''") & "'"
                        Dim t4 As Int32 = objCDb90.ExecuteScalar(sql30)

                    Catch ex As Exception

                        v4 = Strings.Left(v4, Len(v4) - 1)

                    End Try
                    v5 = If(IsDBNull(dr90("db회사전화")) = True, "", Trim(dr90("db회사전화")))
                    Try
                        sql30 = "Select count(id) from T_Juso where db회사주소 = '" & v5.Replace("'", "''") & "'"
                        Dim t4 As Int32 = objCDb90.ExecuteScalar(sql30)

                    Catch ex As Exception

                        v5 = Strings.Left(v5, Len(v5) - 1)

                    End Try

                    v6 = If(IsDBNull(dr90("db자택전화")) = True, "", Trim(dr90("db자택전화")))
                    Try
                        sql30 = "Select count(id) from T_Juso where db회사주소 = '" & v6.Replace("'", "''") & "'"
                        Dim t4 As Int32 = objCDb90.ExecuteScalar(sql30)

                    Catch ex As Exception

                        v6 = Strings.Left(v6, Len(v6) - 1)

                    End Try

                    v7 = If(IsDBNull(dr90("db휴대폰")) = True, "", Trim(dr90("db휴대폰")))
                    Try
                        sql30 = "Select count(id) from T_Juso where db회사주소 = '" & v7.Replace("'", "''") & "'"
                        Dim t4 As Int32 = objCDb90.ExecuteScalar(sql30)

                    Catch ex As Exception

                        v7 = Strings.Left(v7, Len(v7) - 1)

                    End Try

                    일요일 = If(IsDBNull(dr90("db팩스")) = True, "", Trim(dr90("db팩스")))
                    Try
                        sql30 = "Select count(id) from T_Juso where db회사주소 = '" & 일요일.Replace("'", "''") & "'"
                        Dim t4 As Int32 = objCDb90.ExecuteScalar(sql30)

                    Catch ex As Exception

                        일요일 = Strings.Left(일요일, Len(일요일) - 1)

                    End Try

                    월요일 = If(IsDBNull(dr90("db홈페이지")) = True, "", Trim(dr90("db홈페이지")))
                    화요일 = If(IsDBNull(dr90("db이메일")) = True, "", Trim(dr90("db이메일")))
                    수요일 = If(IsDBNull(dr90("db생일")) = True, "", Trim(dr90("db생일")))
                    목요일 = If(IsDBNull(dr90("db기념일")) = True, "", Trim(dr90("db기념일")))
                    금요일 = If(IsDBNull(dr90("db생일음력")) = True, "0", Trim(dr90("db생일음력")))
                    토요일 = If(IsDBNull(dr90("db기념일음력")) = True, "0", Trim(dr90("db기념일음력")))
                    'v18
                    Try
                        ' The Try covers an old file that lacks this column; any value other than
                        ' "1" becomes "0".
                        If IsDBNull(dr90("db우편라벨위치")) = True Then
                            v18 = "0"
                        Else
                            v18 = Trim(dr90("db우편라벨위치"))
                        End If

                        If v18 <> "1" Then
                            v18 = "0"
                        End If
                    Catch ex As Exception
                        v18 = "0"
                    End Try

                    'v17
                    Try
                        ' A missing column or null value gives an empty string.
                        If IsDBNull(dr90("db호칭")) = True Then
                            v17 = ""
                        Else
                            v17 = Trim(dr90("db호칭"))
                        End If
                    Catch ex As Exception
                        v17 = ""
                    End Try

                    v16 = If(IsDBNull(dr90("db회사우편")) = True, "", Trim(dr90("db회사우편")))
                    Try
                        sql30 = "Select count(id) from T_Juso where db회사주소 = '" & v16.Replace("'", "''") & "'"
                        Dim t4 As Int32 = objCDb90.ExecuteScalar(sql30)

                    Catch ex As Exception
                        v16 = Strings.Left(v16, Len(v16) - 1)

                    End Try

                    v15 = If(IsDBNull(dr90("db회사주소")) = True, "", Trim(dr90("db회사주소")))
                    Try
                        sql30 = "Select count(id) from T_Juso where db회사주소 = '" & v15.Replace("'", "''") & "'"
                        Dim t4 As Int32 = objCDb90.ExecuteScalar(sql30)

                    Catch ex As Exception

                        v15 = Strings.Left(v15, Len(v15) - 1)

                    End Try

                    v14 = If(IsDBNull(dr90("db회사주소2")) = True, "", Trim(dr90("db회사주소2")))
                    Try
                        sql30 = "Select count(id) from T_Juso where db회사주소 = '" & v14.Replace("'", "''") & "'"
                        Dim t4 As Int32 = objCDb90.ExecuteScalar(sql30)

                    Catch ex As Exception

                        v14 = Strings.Left(v14, Len(v14) - 1)

                    End Try

                    ' A company address over 80 characters is split. The first 80 characters stay
                    ' in address 1 and the rest goes in front of address 2 with a space; for
                    ' example, 95 characters keep 80 and move 15.
                    If Len(v15) > 80 Then
                        v14 = Strings.Right(v15, Len(v15) - 80) & " " & v14
                        v15 = Strings.Left(v15, 80)

                    End If

                    v13 = If(IsDBNull(dr90("db자택우편")) = True, "", Trim(dr90("db자택우편")))
                    Try
                        sql30 = "Select count(id) from T_Juso where db회사주소 = '" & v13.Replace("'", "''") & "'"
                        Dim t4 As Int32 = objCDb90.ExecuteScalar(sql30)

                    Catch ex As Exception

                        v13 = Strings.Left(v13, Len(v13) - 1)

                    End Try

                    v12 = If(IsDBNull(dr90("db자택주소")) = True, "", Trim(dr90("db자택주소")))
                    Try
                        sql30 = "Select count(id) from T_Juso where db회사주소 = '" & v12.Replace("'", "''") & "'"
                        Dim t4 As Int32 = objCDb90.ExecuteScalar(sql30)

                    Catch ex As Exception

                        v12 = Strings.Left(v12, Len(v12) - 1)

                    End Try

                    v11 = If(IsDBNull(dr90("db자택주소2")) = True, "", Trim(dr90("db자택주소2")))
                    Try
                        sql30 = "Select count(id) from T_Juso where db회사주소 = '" & v11.Replace("'", "''") & "'"
                        Dim t4 As Int32 = objCDb90.ExecuteScalar(sql30)

                    Catch ex As Exception

                        v11 = Strings.Left(v11, Len(v11) - 1)

                    End Try

                    ' The home address is split by the same 80-character rule.
                    If Len(v12) > 80 Then
                        v11 = Strings.Right(v12, Len(v12) - 80) & " " & v11
                        v12 = Strings.Left(v12, 80)

                    End If

                    If IsDBNull(dr90("db사용자정의1")) = True Then
                        v10 = ""
                    Else
                        v10 = Trim(dr90("db사용자정의1"))
                    End If

                    If IsDBNull(dr90("db사용자정의2")) = True Then
                        v9 = ""
                    Else
                        v9 = Trim(dr90("db사용자정의2"))
                    End If

                    If IsDBNull(dr90("db메모")) = True Then
                        v1 = ""
                    Else
                        v1 = Trim(dr90("db메모"))
                    End If

                    If IsDBNull(dr90("db특기연결1")) = True Then
                        연결문자01 = ""
                    Else
                        연결문자01 = Trim(dr90("db특기연결1"))
                    End If

                    If IsDBNull(dr90("db특기연결2")) = True Then
                        v0 = ""
                    Else
                        v0 = Trim(dr90("db특기연결2"))
                    End If

                    Me.Lbl진행.Text = "잠시 기다려주세요....    주소록 테이블 작업중 : " & v2
                    System.Windows.Forms.Application.DoEvents()

                    ' A failed insert is swallowed, so that contact is skipped and the loop
                    ' continues.
                    Try
                        ' Fixed values: f_수정일 is a constant, f_부서 is blank, f_주소전환회사 is "1", and
                        ' user fields 3 to 6 and the photo path are blank. f_사용자1 and f_사용자2 come
                        ' from db사용자정의1 and db사용자정의2.
                        sql30 = "insert into T_Juso (f_그룹,f_입력일,f_수정일,f_성명,f_직책,f_회사명,f_부서,f_회사전화,f_자택전화,f_휴대폰,f_팩스,f_홈페이지,f_이메일,f_생일,f_기념일,f_생일음력,f_기념일음력,f_라벨인쇄회사,f_라벨인쇄존칭,f_주소전환회사,f_회사우편,f_회사주소1,f_회사주소2,f_자택우편,f_자택주소1,f_자택주소2,f_사용자1,f_사용자2,f_사용자3,f_사용자4,f_사용자5,f_사용자6,f_메모,f_특기연결1,f_특기연결2,f_사진주소)values ('" & 코드.Replace("'", "''") & "','" & v8.Replace("'", "''") & "','20080101','" & v2.Replace("'", "''") & "','" & v3.Replace("'", "''") & "','" & v4.Replace("'", "''") & "','','" & v5.Replace("'", "''") & "','" & v6.Replace("'", "''") & "','" & v7.Replace("'", "''") & "','" & 일요일.Replace("'", "''") & "','" & 월요일.Replace("'", "''") & "','" & 화요일.Replace("'", "''") & "','" & 수요일.Replace("'", "''") & "','" & 목요일.Replace("'", "''") & "','" & 금요일.Replace("'", "''") & "','" & 토요일.Replace("'", "''") & "','" & v18.Replace("'", "''") & "','" & v17.Replace("'", "''") & "','1','" & v16.Replace("'", "''") & "','" & v15.Replace("'", "''") & "','" & v14.Replace("'", "''") & "','" & v13.Replace("'", "''") & "','" & v12.Replace("'", "''") & "','" & v11.Replace("'", "''") & "','" & v10.Replace("'", "''") & "','" & v9.Replace("'", "''") & "','','','','','" & v1.Replace("'", "''") & "','" & 연결문자01.Replace("'", "''") & "','" & v0.Replace("'", "''") & "','')"
                        Dim i9 As Integer = objCDb30.ExecuteNonQuery(sql30)

                    Catch ex As Exception

                    End Try

                End While
                dr90.Close()

                '주소록 메모철 카테고리 증가값
                dr30 = objCDb30.ExecuteReader("Select f_메모코드증가번호 from T_JusoOption")

                ' The memo-folder counter is raised to at least 1000. For example, a stored 12
                ' gives 13, so it is set to 1000 and the first folder becomes M1001.
                If dr30.Read Then

                    증가값 = Trim(Str(Val(dr30("f_메모코드증가번호")) + 1))

                    If Val(증가값) < 1000 Then
                        sql30 = "Update T_JusoOption set f_메모코드증가번호 = '1000'"
                        Dim i As Integer = objCDb30.ExecuteNonQuery(sql30)
                    End If

                End If
                dr30.Close()

                '주소록 메모철
                dr90 = objCDb90.ExecuteReader("Select * from T_Memochul")
                '프리 ver 3.0 자료 만들기 쿼리문
                While dr90.Read

                    코드 = If(IsDBNull(dr90("dbMemochulCode")) = True, "", Trim(dr90("dbMemochulCode")))
                    제목 = If(IsDBNull(dr90("dbMemochulTitle")) = True, "t1", Trim(dr90("dbMemochulTitle")))
                    Try
                        v2 = If(IsDBNull(dr90("db상위그룹")) = True, "", Trim(dr90("db상위그룹")))
                    Catch ex As Exception
                        v2 = "0"
                    End Try

                    Try
                        v3 = If(IsDBNull(dr90("dbmemochulbonmun")) = True, "", Trim(dr90("dbmemochulbonmun")))
                    Catch ex As Exception
                        v3 = ""
                    End Try

                    Me.Lbl진행.Text = "잠시 기다려주세요....    메모그룹 명 작업중 : " & 제목
                    System.Windows.Forms.Application.DoEvents()

                    ' The first pass over T_Memochul only renumbers. Each folder gets "M" plus the
                    ' next counter value, and the old copy's folder code, parent references and
                    ' T_Memo references are rewritten to it. The second pass then reads the
                    ' rewritten codes, so parents and memos stay linked.
                    dr30 = objCDb30.ExecuteReader("Select f_메모코드증가번호 from T_JusoOption")

                    If dr30.Read Then
                        증가값 = Trim(Str(Val(dr30("f_메모코드증가번호")) + 1))
                        카테고리코드 = "M" & 증가값
                    End If
                    dr30.Close()

                    sql30 = "Update T_JusoOption set f_메모코드증가번호 = '" & 증가값 & "'"
                    Dim i As Integer = objCDb30.ExecuteNonQuery(sql30)

                    sql30 = "Update T_Memochul set dbMemochulCode = '" & 카테고리코드 & "'where dbMemochulCode = '" & 코드.Replace("'", "''") & "'"
                    i = objCDb90.ExecuteNonQuery(sql30)

                    ' The Try lets an old file without db상위그룹 skip the parent rewrite.
                    Try
                        sql30 = "Update T_Memochul set db상위그룹 = '" & 카테고리코드 & "'where db상위그룹 = '" & 코드.Replace("'", "''") & "'"
                        i = objCDb90.ExecuteNonQuery(sql30)
                    Catch ex As Exception

                    End Try


                    sql30 = "Update T_Memo set dbMemochulcode = '" & 카테고리코드 & "'where dbMemochulcode = '" & 코드.Replace("'", "''") & "'"
                    i = objCDb90.ExecuteNonQuery(sql30)

                End While
                dr90.Close()

                '주소록 메모
                dr90 = objCDb90.ExecuteReader("Select * from T_Memochul")
                '프리 ver 3.0 자료 만들기 쿼리문
                While dr90.Read

                    코드 = If(IsDBNull(dr90("dbMemochulCode")) = True, "", Trim(dr90("dbMemochulCode")))
                    제목 = If(IsDBNull(dr90("dbMemochulTitle")) = True, "t1", Trim(dr90("dbMemochulTitle")))

                    ' In this pass a null parent is stored as "" and a missing column as "0".
                    Try
                        v2 = If(IsDBNull(dr90("db상위그룹")) = True, "", Trim(dr90("db상위그룹")))
                    Catch ex As Exception
                        v2 = "0"
                    End Try
                    Try
                        v3 = If(IsDBNull(dr90("dbmemochulbonmun")) = True, "", Trim(dr90("dbmemochulbonmun")))
                    Catch ex As Exception
                        v3 = ""
                    End Try

                    Me.Lbl진행.Text = "잠시 기다려주세요....    메모그룹 작업중 : " & 제목
                    System.Windows.Forms.Application.DoEvents()

                    ' The codes inserted here are the M-codes assigned in the first pass.
                    sql30 = "insert into T_Memochul (f_메모철코드,f_메모철제목,f_상위메모철,f_메모철내용)values ('" & 코드.Replace("'", "''") & "','" & 제목.Replace("'", "''") & "','" & v2.Replace("'", "''") & "','" & v3.Replace("'", "''") & "')"

                    Dim t3 As Integer = objCDb30.ExecuteNonQuery(sql30)
                End While
                dr90.Close()

                '주소록 메모
                dr90 = objCDb90.ExecuteReader("Select * from T_Memo")
                '프리 ver 3.0 자료 만들기 쿼리문
                While dr90.Read

                    코드 = If(IsDBNull(dr90("dbTitle")) = True, "", Trim(dr90("dbTitle")))
                    제목 = If(IsDBNull(dr90("dbMemochulcode")) = True, "", Trim(dr90("dbMemochulcode")))
                    ' rtxtMemo converts each memo. Bodies flagged dbrtf "1" load through .Rtf and
                    ' others through .Text, and the insert stores both .Rtf and .Text, so every
                    ' memo gets an RTF and a plain-text form. If loading fails, e.g. a missing
                    ' dbrtf column or unreadable RTF, the body is loaded as plain text.
                    Try
                        v3 = If(IsDBNull(dr90("dbrtf")) = True, "0", Trim(dr90("dbrtf")))
                        If v3 = "1" Then
                            rtxtMemo.Rtf = If(IsDBNull(dr90("dbbonmun")) = True, "", Trim(dr90("dbbonmun")))
                        Else
                            rtxtMemo.Text = If(IsDBNull(dr90("dbbonmun")) = True, "", Trim(dr90("dbbonmun")))
                        End If
                    Catch ex As Exception
                        rtxtMemo.Text = If(IsDBNull(dr90("dbbonmun")) = True, "", Trim(dr90("dbbonmun")))
                    End Try

                    ' Input and modified times are both the import time, and f_비밀글 is "0".
                    v3 = Format(Now.Date.Year, "0000") & Format(Now.Date.Month, "00") & Format(Now.Date.Day, "00") & Format(Now.Hour, "00") & Format(Now.Minute, "00") & Format(Now.Second, "00")

                    Me.Lbl진행.Text = "잠시 기다려주세요....    메모관리 테이블 작업중 : " & 코드
                    System.Windows.Forms.Application.DoEvents()

                    ' 코드 holds the memo title and 제목 the folder code here, matching f_제목 and
                    ' f_메모철코드.
                    sql30 = "insert into T_Memo (f_제목,f_본문,f_본문텍스트,f_메모철코드,f_입력일,f_수정일,f_비밀글)values ('" & 코드.Replace("'", "''") & "','" & rtxtMemo.Rtf.Trim.Replace("'", "''") & "','" & rtxtMemo.Text.Trim.Replace("'", "''") & "','" & 제목.Replace("'", "''") & "','" & v3 & "','" & v3 & "','0')"

                    Dim t3 As Integer = objCDb30.ExecuteNonQuery(sql30)
                End While
                dr90.Close()

                Me.Lbl진행.Text = "작업이 성공적으로 끝났습니다."
                ' Both connections are closed before the working copy is copied over DbFile_Path.
                ' This overwrite is the only point where imported data reaches the main database.
                objCDb30.Close()
                db30단일연결Plag = False
                objCDb90.Close()
                db90단일연결Plag = False

                DbPath = My.Application.Info.DirectoryPath & "\zfs30909.mdb"
                ip_filename = mdl1.DbFile_Path
                System.IO.File.Copy(DbPath, ip_filename, True)

                If mdl1.Db_Open_Plag = False Then
                    mdl1.DbOpen()
                End If

                Me.Cursor = Cursors.Default
                MsgBox("2.82버전 자료 가져오기가 완료되었습니다.")
                ' Refreshes the main form's alarm grid and whichever known MDI child is active, so
                ' the open view shows the imported data.
                frmMain.grd오늘알람조회()
                Dim frm As Form = frmMain.ActiveMdiChild

                If frm IsNot Nothing Then
                    If frm.Name = "frmDaily" Then
                        frmDaily.Grd할일조회()
                        frmDaily.Grd추진사항조회()
                        frmDaily.Grd특기사항조회()
                        frmDaily.DayMemo조회()
                        frmDaily.MonthMemo조회()
                        frmDaily.BackgroundWorker2.RunWorkerAsync()
                    End If

                    If frm.Name = "frmMonthly" Then
                        frmMonthly.Calender_build(frmMonthly.DtpMdate.Value.Year, frmMonthly.DtpMdate.Value.Month, frmMonthly.DtpMdate.Value.Day)

                    End If

                    If frm.Name = "frmWeekly" Then
                        frmWeekly.Calender_build()

                    End If

                    If frm.Name = "frmFind" Then
                        frmFind.Grd통합검색()

                    End If
                End If
                Me.Close()
            Catch ex As Exception

                ' Any failure inside the import closes the connections their flags mark as open
                ' and reopens the main database. The working copy is not copied back, so the main
                ' database keeps its pre-import content.
                Me.Cursor = Cursors.Default

                If db90단일연결Plag = True Then
                    objCDb90.Close()
                    db90단일연결Plag = False
                End If
                If db30단일연결Plag = True Then
                    objCDb30.Close()
                    db30단일연결Plag = False
                End If

                If mdl1.Db_Open_Plag = False Then
                    mdl1.DbOpen()
                End If
                Lbl진행.Text = "가져오기 작업을 정상적으로 실행하지 못했습니다."
                ' Err.Number comes from the VB Err object and is shown with the exception message.
                MsgBox(Err.Number & " " & ex.Message, MsgBoxStyle.Exclamation, Me.Text)
                Exit Sub
            End Try

        Catch ex As Exception
            ' Handles failures before the inner Try, such as copying a file or opening objCDb30,
            ' by reopening the main database and showing the message.
            If mdl1.Db_Open_Plag = False Then
                mdl1.DbOpen()
            End If
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

End Class
