Imports System.Data.OleDb

Partial Public Class frmFileTran
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Imports an older program's data into the current database by working only on copies. The
    ''' live file at DbFile_Path is copied to zfs30909.mdb and written through db번역Dbc, while each
    ''' chosen old file is copied in turn to zfs90909.mdb and read through db원본Dbc. Only after every
    ''' pass has finished is the written copy copied back over DbFile_Path, so the live file is
    ''' replaced only at the very end. The passes run in a fixed order because several of them
    ''' rewrite codes in the old copy for a later pass to read.
    ''' </summary>
    Private Sub Tran270()
        '**************************************************************************************
        '270변환프로시져
        '**************************************************************************************
        Try
            ' db원본Dbc reads the copy of the old file and db번역Dbc writes the new one. Several
            ' passes also update the old copy, so a later pass reads codes that are already in
            ' their new form.
            Dim db원본Dbc, db번역Dbc As clsCdb '레코드셋 데이타베이스 변수.
            ' These flags record which of the two clsCdb objects is open, so the error handler
            ' closes only those and never closes one twice.
            Dim db원본, db번역 As Boolean
            Dim strItemRs As String
            Dim int연산 As Integer
            Dim str변경파일명 As String
            Dim str전환파일명 As String
            Dim str시간 As String
            Dim rsRecord1 As OleDbDataReader
            Dim rsRecord2 As OleDbDataReader
            Dim frmForm As Form
            ' Holds the next category or memo group number as text. It is read from the counters
            ' in T_Option and T_JusoOption and written back after each use.
            Dim str카테고리증가값 As String '인덱스카운터 증가값
            Dim str연결문접 As String
            Dim int연결번호 As Short
            Dim str최초연결문접 As String
            Dim str참고1 As String
            Dim str참고2 As String
            Dim str참고3 As String
            Dim pwd As Protects.DesPr
            Dim Ors As OleDbDataReader
            Dim str참조변환문자 As String
            Dim str변환문자 As String
            Dim int건수 As Integer

            ' The wait cursor stays on for the whole import, and every exit path below sets it
            ' back to the default.
            Me.Cursor = Cursors.WaitCursor

            Dim str순서 As String = ""
            Dim str사용 As String = ""
            Dim str일 As String = ""
            Dim str월 As String = ""
            Dim str화 As String = ""
            Dim str수 As String = ""
            Dim str목 As String = ""
            Dim str금 As String = ""
            Dim str토 As String = ""
            Dim str설명 As String = ""
            Dim str소리 As String = ""
            Dim str시분초1 As String = ""
            Dim str시분초2 As String = ""
            Dim str시분초3 As String = ""
            Dim str시분초4 As String = ""
            Dim str시분초5 As String = ""
            Dim str할일 As String = ""
            Dim str할일순서 As String
            Dim str마지막연결문자 As String
            Dim str마지막일자 As String
            Dim str이전예고 As String = ""

            Dim str특기연결1 As String = ""
            Dim str특기연결2 As String = ""
            Dim str주년표시 As String = ""
            Dim str알람구분 As String = ""
            Dim str글자색 As String = ""
            Dim str글자굵게 As String = ""

            Dim str홈페이지 As String = ""
            Dim str이메일 As String = ""
            Dim str생일 As String = ""
            Dim str기념일 As String = ""
            Dim str생일음력 As String = ""
            Dim str기념일음력 As String = ""
            Dim str라벨위치 As String = ""
            Dim str호칭 As String = ""
            Dim str회사우편 As String = ""
            Dim str회사주소1 As String = ""
            Dim str회사주소2 As String = ""
            Dim str자택우편 As String = ""
            Dim str자택주소1 As String = ""
            Dim str자택주소2 As String = ""
            Dim str사용자1 As String = ""
            Dim str사용자2 As String = ""
            Dim str메모 As String = ""

            ' The shared connection is closed before the live file is copied and later
            ' overwritten. Every way out of this procedure reopens it with DbOpen when
            ' Db_Open_Plag shows it is still closed.
            If Db_Open_Plag = True Then DbClose() 'DB클로우즈 모듈에서 클로우즈 프로시져 실행.

            Dim str원본디비 As String = DbFile_Path  '작업할 현재디비
            Dim str옵션디비 As String = My.Application.Info.DirectoryPath + "\zfs30909.mdb"  '작업할 디비 사본
            ' The copy is overwritten on each run, so rows left from an earlier import never mix
            ' with this one.
            System.IO.File.Copy(str원본디비, str옵션디비, True) '작업할 데이터 베이스로 카피한다(덮어씌우기옵션:true).
            Dim strProfile1 As String = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=|DataDirectory|\zfs30909.mdb;Jet OLEDB:Database Password=<DB_PASSWORD>; Mode=Share Deny None"

            ' All new rows go into this copy, not into DbFile_Path, until the final copy back.
            db번역Dbc = New clsCdb(strProfile1) '틀설정된 레코드셋 초기화.
            db번역 = True '클래스 열기,닫기 식별기호.
            '************************************************************************************
            ' 0.옵션테이블작업
            '************************************************************************************

            Try

                str전환파일명 = Trim(txtFileName.Text)
                str변경파일명 = My.Application.Info.DirectoryPath + "\zfs90909.mdb"
                System.IO.File.Copy(str전환파일명, str변경파일명, True) '작업할 데이터 베이스로 카피한다(덮어씌우기옵션:true).

                Dim strProfile2 As String = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=|DataDirectory|\zfs90909.mdb;Jet OLEDB:Database Password=<LEGACY_DB_PASSWORD>; Mode=Share Deny None"

                db원본Dbc = New clsCdb(strProfile2) '틀설정된 레코드셋 초기화.
                db원본 = True '클래스 열기,닫기 식별기호.

                ' pwd is used only to turn the old file's stored password into the form that is
                ' handed to frmLogin and saved in f_비번.
                pwd = New Protects.DesPr("YOUR_DES_KEY")

                ' Before anything is converted, each T_Option row of the old file is checked for
                ' its format stamp in db수정일자. A file whose stamp is not the expected one is turned
                ' away with a message.
                rsRecord1 = db원본Dbc.ExecuteReader("Select * from T_Option")
                Do While rsRecord1.Read()

                    ' An exact match with the newer stamp sends the user to the other converter
                    ' choice. Like every early exit here, it closes the reader and both clsCdb
                    ' objects, reopens the main database and resets the cursor before leaving.
                    If Trim(rsRecord1("db수정일자")) = "20070325" Then
                        MsgBox("현재 가져오고자 하는 이전버전의 파일은 2.82버전의 파일입니다." + vbCrLf + vbCrLf + _
                               "[프리스케줄러 v2.82 -> 프리스케줄러 v3.0]을 선택한 후 재 시도하세요.")
                        If Db_Open_Plag = False Then DbOpen()
                        rsRecord1.Close()
                        db원본Dbc.Close()
                        db원본 = False '클래스 열기,닫기 식별기호.
                        db번역Dbc.Close() '클래스 닫기
                        db번역 = False '클래스 열기,닫기 식별기호.
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If

                    ' Val turns the stamp into a number, so a stamp lying strictly between the
                    ' older and the newer stamp marks a file that must first be upgraded by the
                    ' old program.
                    If Val(rsRecord1("db수정일자")) < 20070325 And Val(rsRecord1("db수정일자")) > 20060801 Then
                        MsgBox("현재 가져오고자 하는 이전버전의 파일은 아직 2.82로 업그레이드 되지 않았습니다." + vbCrLf + vbCrLf + _
                               "2.82버전을 홈페이지에서 다운로드 받아 설치한 후 가져오고자 하는 파일을 2.82버전이 설치된 폴더에 덮어쓰고 2.82를 실행시키면 자동으로 업그레이드 됩니다." + vbCrLf + vbCrLf + _
                               "그 후에 다시 [이전버전 자료가져오기]를 실행하십시오.")
                        If Db_Open_Plag = False Then DbOpen()
                        rsRecord1.Close()
                        db원본Dbc.Close()
                        db원본 = False '클래스 열기,닫기 식별기호.
                        db번역Dbc.Close() '클래스 닫기
                        db번역 = False '클래스 열기,닫기 식별기호.
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If

                    ' The older stamp itself passes through the empty branch, and a trimmed stamp
                    ' that sorts below it as text is refused. Both stamps have eight digits, so
                    ' the text comparison orders them the same way the numbers do.
                    If Trim(rsRecord1("db수정일자")) = "20060801" Then
                    ElseIf Trim(rsRecord1("db수정일자")) < "20060801" Then
                        MsgBox("현재 가져오고자 하는 이전버전의 파일은 v2.7 하위버전입니다." + vbCrLf + vbCrLf + _
                               "2.7버전을 홈페이지에서 다운로드 받아 설치한 후 이 파일을 2.7버전이 설치된 폴더에 덮어쓰고 2.7을 실행시키면 자동으로 업그레이드 됩니다." + vbCrLf + vbCrLf + _
                               "그 후에 다시 [이전버전 자료가져오기]를 실행해 [프리스케줄러 v2.7 -> 프리스케줄러 v3.0]을 선택한 후 재 시도하십시오.")
                        If Db_Open_Plag = False Then DbOpen()
                        rsRecord1.Close()
                        db원본Dbc.Close()
                        db원본 = False '클래스 열기,닫기 식별기호.
                        db번역Dbc.Close() '클래스 닫기
                        db번역 = False '클래스 열기,닫기 식별기호.
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If

                    ' A NULL password and a blank one both become an empty string. That skips the
                    ' login step and clears f_비번 in the update below.
                    Dim strDeb비번 As String = ""

                    If IsDBNull(rsRecord1("db비밀번호")) Then
                        strDeb비번 = ""
                    Else
                        strDeb비번 = Trim(rsRecord1("db비밀번호"))
                    End If

                    If Trim(strDeb비번) <> "" Then
                        '****************************************************************
                        '비밀번호 팝업form을 로드한다.
                        '****************************************************************
                        strDeb비번 = pwd.ProtectSt(Trim(rsRecord1("db비밀번호")), "YOUR_DES_SALT")
                        ' blnPass_Plag is cleared first, so the import goes on only if frmLogin
                        ' sets it back to True. Closing the dialog any other way ends the
                        ' procedure just as the format checks do.
                        blnPass_Plag = False
                        frmLogin.ShowDialog(Me, strDeb비번, "tray") '비밀번호 팝업form을 로드한다.
                        If blnPass_Plag = False Then
                            If Db_Open_Plag = False Then DbOpen()
                            rsRecord1.Close()
                            db원본Dbc.Close()
                            db원본 = False '클래스 열기,닫기 식별기호.
                            db번역Dbc.Close() '클래스 닫기
                            db번역 = False '클래스 열기,닫기 식별기호.
                            Me.Cursor = Cursors.Default
                            Exit Sub
                        End If
                        '****************************************************************
                    End If

                    ' DoEvents lets the progress label repaint while the long, synchronous
                    ' conversion holds the UI thread. Every pass below repeats this for each row.
                    Lbl진행.Text = "잠시 기다려주세요....    옵션작업중..."
                    Application.DoEvents()

                    '****************************************************************
                    '레코드필드에서 변수로 한번에 담는다.
                    '****************************************************************
                    str순서 = strDeb비번
                    ' The old db대기상태 value is carried over as f_트레이종료.
                    str사용 = Trim(rsRecord1("db대기상태"))
                    '****************************************************************

                    strItemRs = "Update T_Option set f_비번 = '" & str순서.Replace("'", "''") & "',f_트레이종료 = '" & str사용.Replace("'", "''") & "'"

                    ' The update has no where clause, so it sets f_비번 and f_트레이종료 on every
                    ' T_Option row of the new copy. If the old T_Option has several rows, the last
                    ' one read wins.
                    int연산 = db번역Dbc.ExecuteNonQuery(strItemRs)

                Loop
                rsRecord1.Close()

                '************************************************************************************
                ' 1.알람테이블
                '************************************************************************************
                rsRecord1 = db원본Dbc.ExecuteReader("Select * from T_Alarm order by val(db순서)")
                ' Rows come in the order of the numeric value of db순서. Each row updates the
                ' matching preset in T_Mailalarm rather than adding one, so a preset that the new
                ' copy does not have is never created.
                Do While rsRecord1.Read()

                    ' Because of that ordering, once one row is above 9 all the rest are too, so
                    ' leaving the loop carries over only the rows numbered up to 9.
                    If Val(rsRecord1("db순서")) > 9 Then
                        '-------------------------------------------------------------------
                        '단순작업 설정항목
                        '-------------------------------------------------------------------
                        Exit Do
                    End If

                    ' The old numbering is shifted by one: db순서 0 becomes f_순서 "1" and 9 becomes
                    ' "10". Trim is needed because Str puts a leading space before a positive
                    ' number and gives " 1".
                    str순서 = If(IsDBNull(rsRecord1("db순서")), "", Trim(Str(Val(rsRecord1("db순서")) + 1)))

                    ' Like each weekday flag below, db사용 turns NULL or blank into "0", so every
                    ' column of the preset gets a value.
                    If IsDBNull(rsRecord1("db사용")) Then
                        str사용 = "0"
                    Else
                        str사용 = IIf(Trim(rsRecord1("db사용")) = "", "0", Trim(rsRecord1("db사용")))
                    End If

                    str설명 = If(IsDBNull(rsRecord1("db설명")), "", Trim(rsRecord1("db설명")))

                    Lbl진행.Text = "잠시 기다려주세요....    매일의 알람 작업중 : " + str설명
                    Application.DoEvents()

                    If IsDBNull(rsRecord1("db일요일")) Then
                        str일 = "0"
                    Else
                        str일 = IIf(Trim(rsRecord1("db일요일")) = "", "0", Trim(rsRecord1("db일요일")))
                    End If

                    If IsDBNull(rsRecord1("db월요일")) Then
                        str월 = "0"
                    Else
                        str월 = IIf(Trim(rsRecord1("db월요일")) = "", "0", Trim(rsRecord1("db월요일")))
                    End If

                    If IsDBNull(rsRecord1("db화요일")) Then
                        str화 = "0"
                    Else
                        str화 = IIf(Trim(rsRecord1("db화요일")) = "", "0", Trim(rsRecord1("db화요일")))
                    End If

                    If IsDBNull(rsRecord1("db수요일")) Then
                        str수 = "0"
                    Else
                        str수 = IIf(Trim(rsRecord1("db수요일")) = "", "0", Trim(rsRecord1("db수요일")))
                    End If

                    If IsDBNull(rsRecord1("db목요일")) Then
                        str목 = "0"
                    Else
                        str목 = IIf(Trim(rsRecord1("db목요일")) = "", "0", Trim(rsRecord1("db목요일")))
                    End If

                    If IsDBNull(rsRecord1("db금요일")) Then
                        str금 = "0"
                    Else
                        str금 = IIf(Trim(rsRecord1("db금요일")) = "", "0", Trim(rsRecord1("db금요일")))
                    End If

                    If IsDBNull(rsRecord1("db토요일")) Then
                        str토 = "0"
                    Else
                        str토 = IIf(Trim(rsRecord1("db토요일")) = "", "0", Trim(rsRecord1("db토요일")))
                    End If

                    str소리 = "기본소리"

                    ' Only the first time slot is carried over. A NULL time or 000000 becomes
                    ' 00000n, the same value that slots 2 to 5 always get.
                    str시분초1 = If(IsDBNull(rsRecord1("db시분초")) OrElse Trim(rsRecord1("db시분초")) = "000000", "00000n", Trim(rsRecord1("db시분초")))
                    str시분초2 = "00000n"
                    str시분초3 = "00000n"
                    str시분초4 = "00000n"
                    str시분초5 = "00000n"


                    ' Each text value passes through Replace("'", "''") so that an apostrophe in a
                    ' description stays inside its SQL literal. The fixed sound and slot values
                    ' are used as they are.
                    strItemRs = "Update T_Mailalarm set f_사용 = '" & str사용.Replace("'", "''") & "',f_내용 = '" & str설명.Replace("'", "''") & "',f_일 = '" & str일.Replace("'", "''") & _
                                "',f_월 = '" & str월.Replace("'", "''") & "',f_화 = '" & str화.Replace("'", "''") & "',f_수 = '" & str수.Replace("'", "''") & "',f_목 = '" & str목.Replace("'", "''") & _
                                "',f_금 = '" & str금.Replace("'", "''") & "',f_토 = '" & str토.Replace("'", "''") & "',f_소리 = '" & str소리 & "',f_시분초1 = '" & _
                                str시분초1.Replace("'", "''") & "',f_시분초2 = '" & str시분초2 & "',f_시분초3 = '" & str시분초3 & "',f_시분초4 = '" & _
                                str시분초4 & "',f_시분초5 = '" & str시분초5 & "'" + _
                                "where f_순서 = '" & str순서 & "'"

                    int연산 = db번역Dbc.ExecuteNonQuery(strItemRs)

                Loop
                rsRecord1.Close()

                '************************************************************************************
                ' 3.특기사항 카테고리테이블
                '************************************************************************************

                str카테고리증가값 = ""
                str변환문자 = ""

                ' The category counter of the new copy is raised before any category is added. If
                ' the stored value plus one is below 200, it is set to 200: a stored 5 gives 6,
                ' the counter becomes 200 and the first imported code is t201. A stored 300 is
                ' left alone, and the first code is t301.
                Ors = db번역Dbc.ExecuteReader("Select f_카테고리증가값 from T_Option")
                If Ors.Read Then '리더가 데이타를 성공적으로 읽는 경우에는.
                    str카테고리증가값 = Trim(Str(Val(Ors("f_카테고리증가값")) + 1))
                    If str카테고리증가값 < 200 Then
                        strItemRs = "Update T_Option set f_카테고리증가값 = '200'"
                        int연산 = db번역Dbc.ExecuteNonQuery(strItemRs)
                    End If
                End If
                Ors.Close() '데이터 리더닫기.

                ' Every old category takes a fresh code, "t" plus the next counter value, whether
                ' or not a category of that name already exists in the new copy.
                rsRecord1 = db원본Dbc.ExecuteReader("Select * from T_Categori order by dbCode")
                Do While rsRecord1.Read()
                    str순서 = If(IsDBNull(rsRecord1("db소속")), "", Trim(rsRecord1("db소속")))
                    ' A NULL code is read as t1. Codes are lowered here so that UCase can rebuild
                    ' the uppercase form used to match the old T_Holiday rows below.
                    str사용 = If(IsDBNull(rsRecord1("dbCode")), "t1", Trim(rsRecord1("dbCode")))
                    str사용 = LCase(str사용)
                    str일 = If(IsDBNull(rsRecord1("db이름")), "", Trim(rsRecord1("db이름")))
                    ' Every imported category gets f_필터 "1". The old db소속 held in str순서 is used
                    ' only when a new category row is inserted.
                    str설명 = "1"
                    Lbl진행.Text = "잠시 기다려주세요....    카테고리 작업중 : " + str일
                    Application.DoEvents()
                    str참조변환문자 = ""
                    ' A match is looked for only among the new copy's 특기 categories, by name.
                    rsRecord2 = db번역Dbc.ExecuteReader("Select * from T_Categori where f_소속 = '특기' and f_이름 = '" & str일.Replace("'", "''") & "'")
                    If rsRecord2.Read Then '리더가 데이타를 성공적으로 읽는 경우에는.
                        ' When the name is found, the existing category keeps its name but takes
                        ' the fresh code. The new copy's T_Holiday rows that pointed at its old
                        ' code, kept in str참조변환문자, are moved to the fresh code, so existing and
                        ' imported special days share one category.
                        str참조변환문자 = Trim(rsRecord2("f_코드"))
                        Ors = db번역Dbc.ExecuteReader("Select f_카테고리증가값 from T_Option")
                        If Ors.Read Then '리더가 데이타를 성공적으로 읽는 경우에는.
                            str카테고리증가값 = Trim(Str(Val(Ors("f_카테고리증가값")) + 1))
                            str변환문자 = "t" + str카테고리증가값
                        End If
                        Ors.Close() '데이터 리더닫기.
                        ' Str on the text counter parses it back to a number, and Trim drops the
                        ' leading space. Writing the counter back before the next row is what
                        ' makes each code unique.
                        strItemRs = "Update T_Option set f_카테고리증가값 = '" & Trim(Str(str카테고리증가값)) & "'"
                        int연산 = db번역Dbc.ExecuteNonQuery(strItemRs)
                        strItemRs = "Update T_Categori set f_코드 = '" & str변환문자 & "'" + _
                                    "where f_소속 = '특기' and f_이름 = '" & str일.Replace("'", "''") & "'"
                        int연산 = db번역Dbc.ExecuteNonQuery(strItemRs)
                        strItemRs = "Update T_Holiday set f_카테고리 = '" & str변환문자 & "'" + _
                                    "where f_카테고리 = '" & str참조변환문자 & "'"
                        int연산 = db번역Dbc.ExecuteNonQuery(strItemRs)
                        ' This update goes to the old copy: its T_Holiday rows with the old
                        ' uppercase code get only the bare number. For example, db종류 T3 becomes
                        ' 206, and the special-day pass later prefixes "t" to give t206, the code
                        ' just given to the category.
                        strItemRs = "Update T_Holiday set db종류 = '" & str카테고리증가값 & "'" + _
                                    "where db종류= '" & UCase(str사용).Replace("'", "''") & "'"
                        int연산 = db원본Dbc.ExecuteNonQuery(strItemRs)
                    Else
                        ' When the name is not found, the fresh code is inserted as a new
                        ' category. The code falls back to t1 only when T_Option has no row.
                        Ors = db번역Dbc.ExecuteReader("Select f_카테고리증가값 from T_Option")
                        If Ors.Read Then '리더가 데이타를 성공적으로 읽는 경우에는.
                            str카테고리증가값 = Trim(Str(Val(Ors("f_카테고리증가값")) + 1))
                            str변환문자 = "t" + str카테고리증가값
                        Else
                            str변환문자 = "t1"
                        End If
                        Ors.Close() '데이터 리더닫기.
                        strItemRs = "Update T_Option set f_카테고리증가값 = '" & Trim(Str(str카테고리증가값)) & "'"
                        int연산 = db번역Dbc.ExecuteNonQuery(strItemRs)
                        strItemRs = "insert into T_Categori (f_소속,f_코드,f_이름,f_필터)values ('" & _
                                    str순서.Replace("'", "''") & "','" & str변환문자 & "','" & str일.Replace("'", "''") & "','" & str설명 & "')"
                        int연산 = db번역Dbc.ExecuteNonQuery(strItemRs)
                        strItemRs = "Update T_Holiday set db종류 = '" & str카테고리증가값 & "'" + _
                                    "where db종류= '" & UCase(str사용).Replace("'", "''") & "'"
                        int연산 = db원본Dbc.ExecuteNonQuery(strItemRs)
                    End If
                    ' The lookup reader is closed on each row, before the next ExecuteReader on
                    ' the same clsCdb opens another one.
                    rsRecord2.Close()
                Loop
                rsRecord1.Close()

                '************************************************************************************
                ' 4.일메모 테이블
                '************************************************************************************
                rsRecord1 = db원본Dbc.ExecuteReader("Select * from T_Daymemo order by db년월일")
                ' Day memos are merged by date. An existing memo for the same f_년월일 in the new
                ' copy has its text and entry time replaced; otherwise a new row is inserted.
                Do While rsRecord1.Read()

                    str순서 = If(IsDBNull(rsRecord1("db일메모")), "", Trim(rsRecord1("db일메모")))

                    str사용 = If(IsDBNull(rsRecord1("db년월일")), "", Trim(rsRecord1("db년월일")))

                    ' The entry time is the memo's day at midnight: a yyyyMMdd value gets six
                    ' zeros, giving fourteen digits in yyyyMMddHHmmss form.
                    str일 = str사용 & "000000"

                    Lbl진행.Text = "잠시 기다려주세요....    일메모 작업중 : " + str사용
                    Application.DoEvents()

                    rsRecord2 = db번역Dbc.ExecuteReader("Select f_id from T_Daymemo where f_년월일 = '" & str사용.Replace("'", "''") & "'")
                    If rsRecord2.Read Then '리더가 데이타를 성공적으로 읽는 경우에는.

                        strItemRs = "Update T_Daymemo set f_일메모 = '" & str순서.Replace("'", "''") & _
                                    "',f_입력일시 = '" & str일.Replace("'", "''") & "'" + _
                                    "where f_년월일 = '" & str사용.Replace("'", "''") & "'"
                        int연산 = db번역Dbc.ExecuteNonQuery(strItemRs)
                    Else
                        strItemRs = "insert into T_Daymemo (f_년월일,f_일메모,f_입력일시)values ('" & _
                                    str사용.Replace("'", "''") & "','" & str순서.Replace("'", "''") & "','" & str일.Replace("'", "''") & "')"
                        int연산 = db번역Dbc.ExecuteNonQuery(strItemRs)
                    End If
                    rsRecord2.Close()
                Loop
                rsRecord1.Close()

                '************************************************************************************
                ' 5.월메모 테이블
                '************************************************************************************
                rsRecord1 = db원본Dbc.ExecuteReader("Select * from T_Monmemo order by db년월")
                ' Month memos are merged the same way, keyed on f_년월 instead of the day.
                Do While rsRecord1.Read()

                    str순서 = If(IsDBNull(rsRecord1("db메모")), "", Trim(rsRecord1("db메모")))

                    str사용 = If(IsDBNull(rsRecord1("db년월")), "", Trim(rsRecord1("db년월")))

                    ' A yyyyMM value gets 01000000 appended, which gives the first day of that
                    ' month at midnight in the same fourteen-digit form.
                    str일 = str사용 & "01000000"

                    Lbl진행.Text = "잠시 기다려주세요....    월메모 작업중 : " + str사용
                    Application.DoEvents()

                    rsRecord2 = db번역Dbc.ExecuteReader("Select f_id from T_Monthmemo where f_년월 = '" & str사용.Replace("'", "''") & "'")
                    If rsRecord2.Read Then '리더가 데이타를 성공적으로 읽는 경우에는.

                        strItemRs = "Update T_Monthmemo set f_월메모 = '" & str순서.Replace("'", "''") & _
                                    "',f_입력일시 = '" & str일.Replace("'", "''") & "'" + _
                                    "where f_년월 = '" & str사용.Replace("'", "''") & "'"
                        int연산 = db번역Dbc.ExecuteNonQuery(strItemRs)
                    Else
                        strItemRs = "insert into T_Monthmemo (f_년월,f_월메모,f_입력일시)values ('" & _
                                    str사용.Replace("'", "''") & "','" & str순서.Replace("'", "''") & "','" & str일.Replace("'", "''") & "')"
                        int연산 = db번역Dbc.ExecuteNonQuery(strItemRs)
                    End If
                    rsRecord2.Close()
                Loop
                rsRecord1.Close()

                '************************************************************************************
                ' 6.일정테이블
                '************************************************************************************

                int연결번호 = "1234"

                ' str마지막일자 holds the last non-blank db연결문자 seen, and str마지막연결문자 holds the new link
                ' key built for it. Ordering by db연결문자 brings the rows of one linked series
                ' together so they can share that key.
                str마지막연결문자 = ""

                str마지막일자 = "001122"

                str연결문접 = ""

                str최초연결문접 = ""

                rsRecord1 = db원본Dbc.ExecuteReader("Select * from T_Task order by db연결문자")
                ' Every old schedule row is inserted as a new T_Task row. Nothing is matched
                ' against existing schedules, so each run adds its rows anew.
                Do While rsRecord1.Read()

                    ' A NULL day falls back to a fixed default day, and a NULL time falls back to
                    ' 000000. f_입력일시 is built from these two values.
                    str순서 = If(IsDBNull(rsRecord1("db년월일")), "20080101", Trim(rsRecord1("db년월일")))
                    str시간 = If(IsDBNull(rsRecord1("db시분초")), "000000", Trim(rsRecord1("db시분초")))
                    str사용 = If(IsDBNull(rsRecord1("db일정내용")), "", Trim(rsRecord1("db일정내용")))
                    str연결문접 = If(IsDBNull(rsRecord1("db연결문자")), "", Trim(rsRecord1("db연결문자")))

                    ' A row whose link string equals the previous one reuses the key already
                    ' built, so all members of one series get the same f_연결문자.
                    If str연결문접 = str마지막일자 Then
                        str일 = str마지막연결문자
                    Else
                        ' A blank link string clears both the key and the remembered string. The
                        ' row then stands alone, and the next linked row starts a new key.
                        If Trim(str연결문접) = "" Then
                            str일 = ""
                            str마지막일자 = "001122"
                            str마지막연결문자 = ""
                        Else
                            ' A new series gets a new key. For a 22-character db연결문자, the key is
                            ' its first 14 characters, a dash, a four-digit random number such as
                            ' 0042, a dash and characters 15 to 22. Int((9999 - 1) * Rnd() + 1)
                            ' gives 1 to 9998, and Format pads the result to four digits.
                            str마지막일자 = str연결문접
                            str마지막연결문자 = Mid(str연결문접, 1, 14)
                            Randomize()
                            int연결번호 = Int((9999 - 1) * Rnd() + 1)
                            str마지막연결문자 = str마지막연결문자 + "-" + Format(int연결번호, "0000")
                            str일 = str마지막연결문자 + "-" + Mid(str연결문접, 15, 8)
                            str마지막연결문자 = str일
                        End If
                    End If

                    ' 완료, 이전예고일, 이후예고일, 항목강조 and 알람 each read NULL as "0". A non-NULL value is
                    ' kept as it is, after trimming.
                    If IsDBNull(rsRecord1("db완료")) Then
                        str월 = "0"
                    Else
                        str월 = Trim(rsRecord1("db완료"))
                    End If

                    If IsDBNull(rsRecord1("db이전예고일")) Then
                        str화 = "0"
                    Else
                        str화 = Trim(rsRecord1("db이전예고일"))
                    End If

                    If IsDBNull(rsRecord1("db이후예고일")) Then
                        str수 = "0"
                    Else
                        str수 = Trim(rsRecord1("db이후예고일"))
                    End If

                    If IsDBNull(rsRecord1("db항목강조")) Then
                        str목 = "0"
                    Else
                        str목 = Trim(rsRecord1("db항목강조"))
                    End If

                    If IsDBNull(rsRecord1("db알람")) Then
                        str금 = "0"
                    Else
                        str금 = Trim(rsRecord1("db알람"))
                    End If

                    str참고1 = "0"
                    str참고2 = "0"
                    str참고3 = "0"

                    ' A link counts only when its column is neither NULL nor blank. f_링크유무 becomes
                    ' "1" when any of the three links counts.
                    If IsDBNull(rsRecord1("db링크")) Then
                        str참고1 = "0"
                    ElseIf Trim(rsRecord1("db링크")) = "" Then
                        str참고1 = "0"
                    Else
                        str참고1 = "1"
                    End If

                    If IsDBNull(rsRecord1("db링크2")) Then
                        str참고2 = "0"
                    ElseIf Trim(rsRecord1("db링크2")) = "" Then
                        str참고2 = "0"
                    Else
                        str참고2 = "1"
                    End If

                    If IsDBNull(rsRecord1("db링크3")) Then
                        str참고3 = "0"
                    ElseIf Trim(rsRecord1("db링크3")) = "" Then
                        str참고3 = "0"
                    Else
                        str참고3 = "1"
                    End If

                    If str참고1 = "1" Or str참고2 = "1" Or str참고3 = "1" Then
                        str할일 = "1"
                    Else
                        str할일 = "0"
                    End If

                    Lbl진행.Text = "잠시 기다려주세요....    일정테이블 작업중 " & Strings.Left(str사용, 10)
                    Application.DoEvents()

                    ' The new row gets category i0, a fixed colour, priority 9, f_하루종일 "0" and
                    ' f_종료시간 equal to the start time. f_글자굵게 comes from db항목강조, and f_입력일시 is the
                    ' day followed by the time.
                    strItemRs = "insert into T_Task (f_년월일,f_시분초,f_일정내용,f_카테고리,f_연결문자,f_완료,f_이전예고일,f_이후예고일,f_글자굵게,f_글자색,f_알람유무,f_링크유무,f_종료시간,f_하루종일,f_우선순위,f_입력일시)values ('" & _
                                str순서.Replace("'", "''") & "','" & _
                                str시간.Replace("'", "''") & "','" & _
                                str사용.Replace("'", "''") & "','" & _
                                "i0" & "','" & _
                                str일.Replace("'", "''") & "','" & _
                                str월.Replace("'", "''") & "','" & _
                                str화.Replace("'", "''") & "','" & _
                                str수.Replace("'", "''") & "','" & _
                                str목.Replace("'", "''") & "','" & _
                                "-16777216" & "','" & _
                                str금.Replace("'", "''") & "','" & _
                                str할일 & "','" & _
                                str시간.Replace("'", "''") & "','" & _
                                "0" & "','" & _
                                "9" & "','" & _
                                (str순서 & str시간).Replace("'", "''") & "')"
                    int연산 = db번역Dbc.ExecuteNonQuery(strItemRs)

                    ' The new schedule's id is needed only for link and alarm rows. It is read as
                    ' max(f_id) right after the insert, so the highest id is taken as the row just
                    ' added.
                    If str금 = "1" Or str할일 = "1" Then
                        strItemRs = "select max(f_id) from T_Task"
                        ' Str and Trim turn the id into text without the leading space, ready for
                        ' use as f_코드 and f_일정코드.
                        str할일순서 = Trim(Str(CInt(db번역Dbc.ExecuteScalar(strItemRs))))

                        If str할일 = "1" Then

                            ' Each non-blank link becomes its own T_Link row, with f_순서 1, 2 or 3
                            ' and f_구분 일정. frmDataDel's clean-up finds these rows by the same f_구분
                            ' and the schedule id.
                            str순서 = If(IsDBNull(rsRecord1("db링크")), "", Trim(rsRecord1("db링크")))

                            If str순서 <> "" Then
                                strItemRs = "insert into T_Link (f_링크,f_코드,f_순서,f_구분)values ('" & str순서.Replace("'", "''") & "','" & str할일순서 & "','" & "1" & "','" & "일정" & "')"
                                int연산 = db번역Dbc.ExecuteNonQuery(strItemRs)
                            End If

                            str사용 = If(IsDBNull(rsRecord1("db링크2")), "", Trim(rsRecord1("db링크2")))

                            If str사용 <> "" Then
                                strItemRs = "insert into T_Link (f_링크,f_코드,f_순서,f_구분)values ('" & str사용.Replace("'", "''") & "','" & str할일순서 & "','" & "2" & "','" & "일정" & "')"
                                int연산 = db번역Dbc.ExecuteNonQuery(strItemRs)
                            End If

                            str설명 = If(IsDBNull(rsRecord1("db링크3")), "", Trim(rsRecord1("db링크3")))

                            If str설명 <> "" Then
                                strItemRs = "insert into T_Link (f_링크,f_코드,f_순서,f_구분)values ('" & str설명.Replace("'", "''") & "','" & str할일순서 & "','" & "3" & "','" & "일정" & "')"
                                int연산 = db번역Dbc.ExecuteNonQuery(strItemRs)
                            End If

                        End If

                        ' An alarm row in T_HalAlarm is added only when the old alarm flag is "1"
                        ' and db알람시간 is not blank. The flag alone still sets f_알람유무 on the
                        ' schedule.
                        If Trim(str금) = "1" Then

                            str설명 = If(IsDBNull(rsRecord1("db알람시간")), "", Trim(rsRecord1("db알람시간")))

                            If str설명 <> "" Then
                                str사용 = If(IsDBNull(rsRecord1("db알람몇분전")), "", Trim(rsRecord1("db알람몇분전")))
                                str일 = "기본소리"
                                strItemRs = "insert into T_HalAlarm (f_일정코드,f_알람시간,f_알람몇분전,f_알람소리)values ('" & str할일순서 & "','" & str설명.Replace("'", "''") & "','" & str사용.Replace("'", "''") & "','" & str일 & "')"
                                int연산 = db번역Dbc.ExecuteNonQuery(strItemRs)
                            End If

                        End If
                    End If

                Loop
                rsRecord1.Close()

                '************************************************************************************
                ' 7.추진사항 테이블
                '************************************************************************************
                rsRecord1 = db원본Dbc.ExecuteReader("Select * from T_TodoTask")
                Do While rsRecord1.Read()

                    str순서 = If(IsDBNull(rsRecord1("db내용")), "", Trim(rsRecord1("db내용")))

                    str사용 = If(IsDBNull(rsRecord1("db완료")), "0", Trim(rsRecord1("db완료")))

                    str일 = If(IsDBNull(rsRecord1("db항목강조")), "0", Trim(rsRecord1("db항목강조")))

                    str월 = If(IsDBNull(rsRecord1("db링크")), "", Trim(rsRecord1("db링크")))
                    str화 = If(IsDBNull(rsRecord1("db링크2")), "", Trim(rsRecord1("db링크2")))
                    str수 = If(IsDBNull(rsRecord1("db링크3")), "", Trim(rsRecord1("db링크3")))

                    If str사용 = "1" Then
                        str시간 = Format(Now.Date.Year, "0000") + Format(Now.Date.Month, "00") + Format(Now.Date.Day, "00") + Format(Now.Hour, "00") + Format(Now.Minute, "00") + Format(Now.Second, "00")
                        str목 = "100"
                    Else
                        str시간 = ""
                        str목 = "0"
                    End If

                    str금 = Format(Now.Date.Year, "0000") + Format(Now.Date.Month, "00") + Format(Now.Date.Day, "00") + Format(Now.Hour, "00") + Format(Now.Minute, "00") + Format(Now.Second, "00")

                    If str월 = "" And str화 = "" And str수 = "" Then
                        str토 = "0"
                    Else
                        str토 = "1"
                    End If

                    Lbl진행.Text = "잠시 기다려주세요....    추진사항 테이블 작업중 : " & Strings.Left(str순서, 10)
                    Application.DoEvents()

                    strItemRs = "insert into T_TodoTask (f_추진내용,f_카테고리,f_시작일시,f_예정일시,f_완료일시,f_입력일시,f_글자굵게,f_글자색,f_우선순위,f_상태,f_완료,f_링크유무)values ('" & str순서.Replace("'", "''") & "','" & "i0" & "','" & "" & "','" & "" & "','" & str시간 & "','" & str금 & "','" & str일.Replace("'", "''") & "','" & "-16777216" & "','" & _
                                "9" & "','" & _
                                str목 & "','" & _
                                str사용.Replace("'", "''") & "','" & _
                                str토 & "')"

                    int연산 = db번역Dbc.ExecuteNonQuery(strItemRs)

                    ' Links follow the schedule pattern: the new id comes from max(f_id), and the
                    ' f_구분 is 추진.
                    If str토 = "1" Then
                        strItemRs = "select max(f_id) from T_TodoTask"
                        str할일순서 = Trim(Str(CInt(db번역Dbc.ExecuteScalar(strItemRs))))
                        If str월 <> "" Then
                            strItemRs = "insert into T_Link (f_링크,f_코드,f_순서,f_구분)values ('" & str월.Replace("'", "''") & "','" & str할일순서 & "','" & "1" & "','" & "추진" & "')"
                            int연산 = db번역Dbc.ExecuteNonQuery(strItemRs)
                        End If
                        If str화 <> "" Then
                            strItemRs = "insert into T_Link (f_링크,f_코드,f_순서,f_구분)values ('" & str화.Replace("'", "''") & "','" & str할일순서 & "','" & "2" & "','" & "추진" & "')"
                            int연산 = db번역Dbc.ExecuteNonQuery(strItemRs)
                        End If
                        If str수 <> "" Then
                            strItemRs = "insert into T_Link (f_링크,f_코드,f_순서,f_구분)values ('" & str수.Replace("'", "''") & "','" & str할일순서 & "','" & "3" & "','" & "추진" & "')"
                            int연산 = db번역Dbc.ExecuteNonQuery(strItemRs)
                        End If
                    End If

                Loop
                rsRecord1.Close()

                '************************************************************************************
                ' 8.특기사항 테이블
                '************************************************************************************
                rsRecord1 = db원본Dbc.ExecuteReader("Select * from T_Holiday order by db년월일")
                ' Special days are read after the category pass has rewritten db종류 in the old
                ' copy, so prefixing "t" here yields the new category codes.
                Do While rsRecord1.Read()

                    str순서 = If(IsDBNull(rsRecord1("db년월일")), "", Trim(rsRecord1("db년월일")))

                    ' Every imported special day gets the time 000000.
                    str사용 = "000000"

                    str일 = If(IsDBNull(rsRecord1("db기념일제목")), "", Trim(rsRecord1("db기념일제목")))

                    ' The count query works as a probe of the title. If building or running it on
                    ' this text throws, the title loses its last character before it is inserted.
                    ' The same probe guards the group names and most address fields below.
                    Try
                        strItemRs = "Select count(id) from T_Holiday where db기념일제목 = '" + str일.Replace("'", "''") + "'"
                        int건수 = db원본Dbc.ExecuteScalar(strItemRs)
                    Catch ex As Exception
                        str일 = Strings.Left(str일, Len(str일) - 1)
                    End Try

                    str설명 = If(IsDBNull(rsRecord1("db음력")), "", Trim(rsRecord1("db음력")))
                    str할일 = If(IsDBNull(rsRecord1("db반복")), "", Trim(rsRecord1("db반복")))
                    str월 = If(IsDBNull(rsRecord1("db주순서")), "", Trim(rsRecord1("db주순서")))
                    str화 = If(IsDBNull(rsRecord1("db요일")), "", Trim(rsRecord1("db요일")))

                    str수 = If(IsDBNull(rsRecord1("db종류")), "", Trim(rsRecord1("db종류")))
                    ' For example, a db종류 rewritten to 206 becomes t206. A row whose kind matched
                    ' no old category keeps its old value behind the t.
                    str수 = "t" + str수
                    ' The old single notice-day value goes to f_이전예고일, and f_이후예고일 is set to "0"
                    ' for every row.
                    str목 = If(IsDBNull(rsRecord1("db예고일")), "", Trim(rsRecord1("db예고일")))

                    str금 = "0"

                    If IsDBNull(rsRecord1("db특기연결1")) Then
                        str특기연결1 = ""
                    Else
                        str특기연결1 = Trim(rsRecord1("db특기연결1"))
                    End If

                    If IsDBNull(rsRecord1("db특기연결2")) Then
                        str특기연결2 = ""
                    Else
                        str특기연결2 = Trim(rsRecord1("db특기연결2"))
                    End If

                    If IsDBNull(rsRecord1("db주년표시")) Then
                        str주년표시 = ""
                    Else
                        str주년표시 = Trim(rsRecord1("db주년표시"))
                    End If

                    ' Alarm kind, colour and bold are the same fixed values for every imported
                    ' special day.
                    str알람구분 = "0"
                    str글자색 = "-16777216"
                    str글자굵게 = "0"

                    Lbl진행.Text = "잠시 기다려주세요....    특기사항테이블 작업중 : " + str일
                    Application.DoEvents()

                    strItemRs = "insert into T_Holiday (f_년월일,f_시분초,f_특기내용,f_음력,f_반복,f_주순서,f_요일,f_카테고리,f_이전예고일,f_이후예고일,f_특기연결1,f_특기연결2,f_주년표시,f_알람구분,f_글자색,f_글자굵게)values ('" & str순서.Replace("'", "''") & "','" & str사용 & "','" & str일.Replace("'", "''") & "','" & str설명.Replace("'", "''") & "','" & str할일.Replace("'", "''") & "','" & str월.Replace("'", "''") & "','" & str화.Replace("'", "''") & "','" & str수.Replace("'", "''") & "','" & str목.Replace("'", "''") & "','" & str금 & "','" & str특기연결1.Replace("'", "''") & "','" & str특기연결2.Replace("'", "''") & "','" & str주년표시.Replace("'", "''") & "','" & str알람구분 & "','" & str글자색 & "','" & str글자굵게 & "')"
                    int연산 = db번역Dbc.ExecuteNonQuery(strItemRs)
                Loop
                rsRecord1.Close()

                '************************************************************************************
                ' ---------------------------------------999.마무리.(변환디비한정)
                '************************************************************************************
                db원본Dbc.Close() '클래스 닫기
                ' The old copy is closed here because zfs90909.mdb is about to be overwritten with
                ' the second old file.
                db원본 = False '클래스 열기,닫기 식별기호.

                '************************************************************************************

                '************************************************************************************
                ' 9.주소록 옵션
                '************************************************************************************

                str변경파일명 = Trim(txtFileName2.Text)
                ' The two name variables swap roles. The second file, named in txtFileName2, is
                ' now the source and zfs90909.mdb the target; it holds the address book and memo
                ' tables.
                str전환파일명 = My.Application.Info.DirectoryPath + "\zfs90909.mdb"
                System.IO.File.Copy(str변경파일명, str전환파일명, True) '작업할 데이터 베이스로 카피한다(덮어씌우기옵션:true).

                strProfile2 = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=|DataDirectory|\zfs90909.mdb;Jet OLEDB:Database Password=<LEGACY_DB_PASSWORD>; Mode=Share Deny None"
                db원본Dbc = New clsCdb(strProfile2) '틀설정된 레코드셋 초기화.
                db원본 = True '클래스 열기,닫기 식별기호.

                rsRecord1 = db원본Dbc.ExecuteReader("Select * from T_Group order by db그룹코드")
                ' Address groups follow the category pattern, with 주소록 as f_소속 and codes made of j
                ' plus the counter. Unlike the special-day categories, the counter gets no floor
                ' before this pass.
                Do While rsRecord1.Read()

                    str사용 = "주소록"

                    ' A NULL group code is read as j1. Codes are lowered so that UCase can rebuild
                    ' the old uppercase form when matching T_Juso rows in the old copy.
                    If IsDBNull(rsRecord1("db그룹코드")) Then
                        str순서 = "j1"
                    Else
                        str순서 = Trim(rsRecord1("db그룹코드"))
                    End If

                    str순서 = LCase(str순서)

                    If IsDBNull(rsRecord1("db그룹이름")) Then
                        str일 = ""
                    Else
                        str일 = Trim(rsRecord1("db그룹이름"))
                    End If

                    Try
                        strItemRs = "Select count(id) from T_Group where db그룹이름 = '" + str일.Replace("'", "''") + "'"
                        int건수 = db원본Dbc.ExecuteScalar(strItemRs)
                    Catch ex As Exception
                        str일 = Strings.Left(str일, Len(str일) - 1)
                    End Try

                    ' Every imported group gets f_필터 "1".
                    str월 = "1"

                    Lbl진행.Text = "잠시 기다려주세요....    주소록 그룹 작업중 : " & str일
                    Application.DoEvents()

                    str참조변환문자 = ""
                    rsRecord2 = db번역Dbc.ExecuteReader("Select * from T_Categori where f_소속 = '주소록' and f_이름 = '" & str일.Replace("'", "''") & "'")
                    ' When the name is found among the new copy's 주소록 categories, the group takes
                    ' the fresh code and the new copy's T_Juso rows move to it. If T_Option has no
                    ' row, the code falls back to j1.
                    If rsRecord2.Read Then '리더가 데이타를 성공적으로 읽는 경우에는.
                        str참조변환문자 = Trim(rsRecord2("f_코드"))
                        Ors = db번역Dbc.ExecuteReader("Select f_카테고리증가값 from T_Option")
                        If Ors.Read Then '리더가 데이타를 성공적으로 읽는 경우에는.
                            str카테고리증가값 = Trim(Str(Val(Ors("f_카테고리증가값")) + 1))
                            str변환문자 = "j" + str카테고리증가값
                        Else
                            str변환문자 = "j1"
                        End If
                        Ors.Close() '데이터 리더닫기.
                        strItemRs = "Update T_Option set f_카테고리증가값 = '" & Trim(Str(str카테고리증가값)) & "'"
                        int연산 = db번역Dbc.ExecuteNonQuery(strItemRs)
                        strItemRs = "Update T_Categori set f_코드 = '" & str변환문자 & "'" + _
                                    "where f_소속 = '주소록' and f_이름 = '" & str일.Replace("'", "''") & "'"
                        int연산 = db번역Dbc.ExecuteNonQuery(strItemRs)
                        strItemRs = "Update T_Juso set f_그룹 = '" & str변환문자 & "'" + _
                                    "where f_그룹 = '" & str참조변환문자 & "'"
                        int연산 = db번역Dbc.ExecuteNonQuery(strItemRs)
                        ' Both branches give the old copy's T_Juso rows the full new code. For
                        ' example, db그룹코드 J2 becomes j206, so the address pass copies it straight
                        ' into f_그룹 without adding a prefix.
                        strItemRs = "Update T_Juso set db그룹코드 = '" & str변환문자 & "'" + _
                                    "where db그룹코드= '" & UCase(str순서).Replace("'", "''") & "'"
                        int연산 = db원본Dbc.ExecuteNonQuery(strItemRs)
                    Else
                        Ors = db번역Dbc.ExecuteReader("Select f_카테고리증가값 from T_Option")
                        If Ors.Read Then '리더가 데이타를 성공적으로 읽는 경우에는.
                            str카테고리증가값 = Trim(Str(Val(Ors("f_카테고리증가값")) + 1))
                            str변환문자 = "j" + str카테고리증가값
                        Else
                            str변환문자 = "j1"
                        End If
                        Ors.Close() '데이터 리더닫기.
                        strItemRs = "Update T_Option set f_카테고리증가값 = '" & Trim(Str(str카테고리증가값)) & "'"
                        int연산 = db번역Dbc.ExecuteNonQuery(strItemRs)
                        strItemRs = "insert into T_Categori (f_소속,f_코드,f_이름,f_필터)values ('" & str사용 & "','" & str변환문자 & "','" & str일.Replace("'", "''") & "','" & str월 & "')"
                        int연산 = db번역Dbc.ExecuteNonQuery(strItemRs)
                        strItemRs = "Update T_Juso set db그룹코드 = '" & str변환문자 & "'" + _
                                    "where db그룹코드= '" & UCase(str순서).Replace("'", "''") & "'"
                        int연산 = db원본Dbc.ExecuteNonQuery(strItemRs)
                    End If
                    rsRecord2.Close()
                Loop
                rsRecord1.Close()

                '************************************************************************************
                ' 10.주소록 테이블
                '************************************************************************************
                rsRecord1 = db원본Dbc.ExecuteReader("Select * from T_Juso order by db입력일자")
                ' Addresses are always inserted as new rows, in order of entry day. f_수정일 gets a
                ' fixed day; f_부서, f_사용자3 to 6 and f_사진주소 stay blank; and f_주소전환회사 is "1".
                Do While rsRecord1.Read()

                    ' A NULL group code falls back to j1; any other value is already in the new
                    ' form given by the group pass.
                    str사용 = If(IsDBNull(rsRecord1("db그룹코드")), "j1", Trim(rsRecord1("db그룹코드")))

                    ' A NULL entry day falls back to a fixed default day.
                    str순서 = If(IsDBNull(rsRecord1("db입력일자")), "20080101", Trim(rsRecord1("db입력일자")))

                    str일 = If(IsDBNull(rsRecord1("db성명")), "", Trim(rsRecord1("db성명")))

                    ' Each text field is probed through the same count query on db회사주소 before use.
                    ' A field that makes the query throw loses its last character.
                    Try
                        strItemRs = "Select count(id) from T_Juso where db회사주소 = '" + str일.Replace("'", "''") + "'"
                        int건수 = db원본Dbc.ExecuteScalar(strItemRs)
                    Catch ex As Exception
                        str일 = Strings.Left(str일, Len(str일) - 1)
                    End Try

                    str월 = If(IsDBNull(rsRecord1("db직책")), "", Trim(rsRecord1("db직책")))

                    Try
                        strItemRs = "Select count(id) from T_Juso where db회사주소 = '" + str월.Replace("'", "''") + "'"
                        int건수 = db원본Dbc.ExecuteScalar(strItemRs)
                    Catch ex As Exception
                        str월 = Strings.Left(str월, Len(str월) - 1)
                    End Try

                    str화 = If(IsDBNull(rsRecord1("db회사")), "", Trim(rsRecord1("db회사")))

                    Try
                        strItemRs = "Select count(id) from T_Juso where db회사주소 = '" + str화.Replace("'", "''") + "'"
                        int건수 = db원본Dbc.ExecuteScalar(strItemRs)
                    Catch ex As Exception
                        str화 = Strings.Left(str화, Len(str화) - 1)
                    End Try

                    str수 = If(IsDBNull(rsRecord1("db회사전화")), "", Trim(rsRecord1("db회사전화")))

                    Try
                        strItemRs = "Select count(id) from T_Juso where db회사주소 = '" + str수.Replace("'", "''") + "'"
                        int건수 = db원본Dbc.ExecuteScalar(strItemRs)
                    Catch ex As Exception
                        str수 = Strings.Left(str수, Len(str수) - 1)
                    End Try

                    str목 = If(IsDBNull(rsRecord1("db자택전화")), "", Trim(rsRecord1("db자택전화")))

                    Try
                        strItemRs = "Select count(id) from T_Juso where db회사주소 = '" + str목.Replace("'", "''") + "'"
                        int건수 = db원본Dbc.ExecuteScalar(strItemRs)
                    Catch ex As Exception
                        str목 = Strings.Left(str목, Len(str목) - 1)
                    End Try

                    str금 = If(IsDBNull(rsRecord1("db휴대폰")), "", Trim(rsRecord1("db휴대폰")))

                    Try
                        strItemRs = "Select count(id) from T_Juso where db회사주소 = '" + str금.Replace("'", "''") + "'"
                        int건수 = db원본Dbc.ExecuteScalar(strItemRs)
                    Catch ex As Exception
                        str금 = Strings.Left(str금, Len(str금) - 1)
                    End Try

                    str토 = If(IsDBNull(rsRecord1("db팩스")), "", Trim(rsRecord1("db팩스")))

                    Try
                        strItemRs = "Select count(id) from T_Juso where db회사주소 = '" + str토.Replace("'", "''") + "'"
                        int건수 = db원본Dbc.ExecuteScalar(strItemRs)
                    Catch ex As Exception
                        str토 = Strings.Left(str토, Len(str토) - 1)
                    End Try

                    str홈페이지 = If(IsDBNull(rsRecord1("db홈페이지")), "", Trim(rsRecord1("db홈페이지")))
                    str이메일 = If(IsDBNull(rsRecord1("db이메일")), "", Trim(rsRecord1("db이메일")))
                    str생일 = If(IsDBNull(rsRecord1("db생일")), "", Trim(rsRecord1("db생일")))
                    str기념일 = If(IsDBNull(rsRecord1("db기념일")), "", Trim(rsRecord1("db기념일")))
                    ' The lunar flags for birthday and anniversary read NULL as "0".
                    str생일음력 = If(IsDBNull(rsRecord1("db생일음력")), "0", Trim(rsRecord1("db생일음력")))
                    str기념일음력 = If(IsDBNull(rsRecord1("db기념일음력")), "0", Trim(rsRecord1("db기념일음력")))

                    If IsDBNull(rsRecord1("db우편라벨위치")) Then
                        str라벨위치 = "0"
                    Else
                        str라벨위치 = Trim(rsRecord1("db우편라벨위치"))
                    End If

                    ' Any label position other than "1", including a NULL one, becomes "0".
                    If str라벨위치 <> "1" Then
                        str라벨위치 = "0"
                    End If

                    If IsDBNull(rsRecord1("db호칭")) Then
                        str호칭 = ""
                    Else
                        str호칭 = Trim(rsRecord1("db호칭"))
                    End If

                    str회사우편 = If(IsDBNull(rsRecord1("db회사우편")), "", Trim(rsRecord1("db회사우편")))

                    Try
                        strItemRs = "Select count(id) from T_Juso where db회사주소 = '" + str회사우편.Replace("'", "''") + "'"
                        int건수 = db원본Dbc.ExecuteScalar(strItemRs)
                    Catch ex As Exception
                        str회사우편 = Strings.Left(str회사우편, Len(str회사우편) - 1)
                    End Try

                    str회사주소1 = If(IsDBNull(rsRecord1("db회사주소")), "", Trim(rsRecord1("db회사주소")))

                    Try
                        strItemRs = "Select count(id) from T_Juso where db회사주소 = '" + str회사주소1.Replace("'", "''") + "'"
                        int건수 = db원본Dbc.ExecuteScalar(strItemRs)
                    Catch ex As Exception
                        str회사주소1 = Strings.Left(str회사주소1, Len(str회사주소1) - 1)
                    End Try

                    str회사주소2 = If(IsDBNull(rsRecord1("db회사주소2")), "", Trim(rsRecord1("db회사주소2")))

                    Try
                        strItemRs = "Select count(id) from T_Juso where db회사주소 = '" + str회사주소2.Replace("'", "''") + "'"
                        int건수 = db원본Dbc.ExecuteScalar(strItemRs)
                    Catch ex As Exception
                        str회사주소2 = Strings.Left(str회사주소2, Len(str회사주소2) - 1)
                    End Try

                    If Len(str회사주소1) > 80 Then
                        str회사주소2 = Strings.Right(str회사주소1, Len(str회사주소1) - 80) + " " + str회사주소2
                        str회사주소1 = Strings.Left(str회사주소1, 80)
                    End If

                    str자택우편 = If(IsDBNull(rsRecord1("db자택우편")), "", Trim(rsRecord1("db자택우편")))

                    Try
                        strItemRs = "Select count(id) from T_Juso where db회사주소 = '" + str자택우편.Replace("'", "''") + "'"
                        int건수 = db원본Dbc.ExecuteScalar(strItemRs)
                    Catch ex As Exception
                        str자택우편 = Strings.Left(str자택우편, Len(str자택우편) - 1)
                    End Try

                    str자택주소1 = If(IsDBNull(rsRecord1("db자택주소")), "", Trim(rsRecord1("db자택주소")))

                    Try
                        strItemRs = "Select count(id) from T_Juso where db회사주소 = '" + str자택주소1.Replace("'", "''") + "'"
                        int건수 = db원본Dbc.ExecuteScalar(strItemRs)
                    Catch ex As Exception
                        str자택주소1 = Strings.Left(str자택주소1, Len(str자택주소1) - 1)
                    End Try

                    str자택주소2 = If(IsDBNull(rsRecord1("db자택주소2")), "", Trim(rsRecord1("db자택주소2")))

                    Try
                        strItemRs = "Select count(id) from T_Juso where db회사주소 = '" + str자택주소2.Replace("'", "''") + "'"
                        int건수 = db원본Dbc.ExecuteScalar(strItemRs)
                    Catch ex As Exception
                        str자택주소2 = Strings.Left(str자택주소2, Len(str자택주소2) - 1)
                    End Try

                    If Len(str자택주소1) > 80 Then
                        str자택주소2 = Strings.Right(str자택주소1, Len(str자택주소1) - 80) + " " + str자택주소2
                        str자택주소1 = Strings.Left(str자택주소1, 80)
                    End If

                    If IsDBNull(rsRecord1("db사용자정의1")) Then
                        str사용자1 = ""
                    Else
                        str사용자1 = Trim(rsRecord1("db사용자정의1"))
                    End If

                    If IsDBNull(rsRecord1("db사용자정의2")) Then
                        str사용자2 = ""
                    Else
                        str사용자2 = Trim(rsRecord1("db사용자정의2"))
                    End If

                    If IsDBNull(rsRecord1("db메모")) Then
                        str메모 = ""
                    Else
                        str메모 = Trim(rsRecord1("db메모"))
                    End If

                    If IsDBNull(rsRecord1("db특기연결1")) Then
                        str특기연결1 = ""
                    Else
                        str특기연결1 = Trim(rsRecord1("db특기연결1"))
                    End If

                    If IsDBNull(rsRecord1("db특기연결2")) Then
                        str특기연결2 = ""
                    Else
                        str특기연결2 = Trim(rsRecord1("db특기연결2"))
                    End If

                    Lbl진행.Text = "잠시 기다려주세요....    주소록 테이블 작업중 : " + str일
                    Application.DoEvents()

                    strItemRs = "insert into T_Juso (f_그룹,f_입력일,f_수정일,f_성명,f_직책,f_회사명,f_부서,f_회사전화,f_자택전화,f_휴대폰,f_팩스,f_홈페이지,f_이메일,f_생일,f_기념일,f_생일음력,f_기념일음력,f_라벨인쇄회사,f_라벨인쇄존칭,f_주소전환회사,f_회사우편,f_회사주소1,f_회사주소2,f_자택우편,f_자택주소1,f_자택주소2,f_사용자1,f_사용자2,f_사용자3,f_사용자4,f_사용자5,f_사용자6,f_메모,f_특기연결1,f_특기연결2,f_사진주소)values ('" & _
                                str사용.Replace("'", "''") & "','" & str순서.Replace("'", "''") & "','" & "20080101" & "','" & str일.Replace("'", "''") & "','" & str월.Replace("'", "''") & "','" & str화.Replace("'", "''") & "','" & "" & "','" & _
                                str수.Replace("'", "''") & "','" & str목.Replace("'", "''") & "','" & str금.Replace("'", "''") & "','" & str토.Replace("'", "''") & "','" & _
                                str홈페이지.Replace("'", "''") & "','" & str이메일.Replace("'", "''") & "','" & str생일.Replace("'", "''") & "','" & str기념일.Replace("'", "''") & "','" & _
                                str생일음력.Replace("'", "''") & "','" & str기념일음력.Replace("'", "''") & "','" & str라벨위치.Replace("'", "''") & "','" & str호칭.Replace("'", "''") & "','" & "1" & "','" & _
                                str회사우편.Replace("'", "''") & "','" & str회사주소1.Replace("'", "''") & "','" & str회사주소2.Replace("'", "''") & "','" & _
                                str자택우편.Replace("'", "''") & "','" & str자택주소1.Replace("'", "''") & "','" & str자택주소2.Replace("'", "''") & "','" & _
                                str사용자1.Replace("'", "''") & "','" & str사용자2.Replace("'", "''") & "','" & "" & "','" & "" & "','" & "" & "','" & "" & "','" & _
                                str메모.Replace("'", "''") & "','" & str특기연결1.Replace("'", "''") & "','" & str특기연결2.Replace("'", "''") & "','" & "" & "')"
                    int연산 = db번역Dbc.ExecuteNonQuery(strItemRs)

                Loop
                rsRecord1.Close()

                '************************************************************************************
                ' 11.주소록 옵션 테이블 카운터
                '************************************************************************************

                rsRecord2 = db번역Dbc.ExecuteReader("Select f_메모코드증가번호 from T_JusoOption")
                ' The memo group counter is raised like the category counter. If the stored value
                ' plus one is below 1000, it is set to 1000, so a stored 10 makes the first new
                ' code M1001.
                If rsRecord2.Read Then '리더가 데이타를 성공적으로 읽는 경우에는.
                    str카테고리증가값 = Trim(Str(Val(rsRecord2("f_메모코드증가번호")) + 1))
                    If str카테고리증가값 < 1000 Then
                        strItemRs = "Update T_JusoOption set f_메모코드증가번호 = '1000'"
                        int연산 = db번역Dbc.ExecuteNonQuery(strItemRs)
                    End If
                End If
                rsRecord2.Close() '데이터 리더닫기.

                '************************************************************************************
                ' 12.메모그룹 명 테이블
                '************************************************************************************
                rsRecord1 = db원본Dbc.ExecuteReader("Select * from T_Memochul")
                ' This first memo pass renames rather than copies. Each old group gets "M" plus
                ' the next counter, and the old copy's group code, the parent references and the
                ' memos in T_Memo are rewritten to it before any row is inserted, so the next two
                ' passes read only new codes.
                Do While rsRecord1.Read()

                    str순서 = If(IsDBNull(rsRecord1("dbMemochulCode")), "", Trim(rsRecord1("dbMemochulCode")))

                    str사용 = If(IsDBNull(rsRecord1("dbMemochulTitle")), "t1", Trim(rsRecord1("dbMemochulTitle")))

                    ' db상위그룹 and dbmemochulbonmun may be missing from an old file. Reading a
                    ' missing column throws, which gives "0" or an empty string instead.
                    Try
                        str할일 = If(IsDBNull(rsRecord1("db상위그룹")), "", Trim(rsRecord1("db상위그룹")))
                    Catch ex As Exception
                        str할일 = "0"
                    End Try

                    Try
                        str이전예고 = If(IsDBNull(rsRecord1("dbmemochulbonmun")), "", Trim(rsRecord1("dbmemochulbonmun")))
                    Catch ex As Exception
                        str이전예고 = ""
                    End Try

                    Lbl진행.Text = "잠시 기다려주세요....    메모그룹 명 작업중 : " + str사용
                    Application.DoEvents()

                    rsRecord2 = db번역Dbc.ExecuteReader("Select f_메모코드증가번호 from T_JusoOption")
                    If rsRecord2.Read Then '리더가 데이타를 성공적으로 읽는 경우에는.
                        str카테고리증가값 = Trim(Str(Val(rsRecord2("f_메모코드증가번호")) + 1))
                        str변환문자 = "M" + str카테고리증가값
                    End If
                    rsRecord2.Close() '데이터 리더닫기.
                    ' The counter is written back after each group, so the next group reads the
                    ' next number.
                    strItemRs = "Update T_JusoOption set f_메모코드증가번호 = '" & str카테고리증가값 & "'"
                    int연산 = db번역Dbc.ExecuteNonQuery(strItemRs)
                    strItemRs = "Update T_Memochul set dbMemochulCode = '" & str변환문자 & "'" + _
                                "where dbMemochulCode = '" & str순서.Replace("'", "''") & "'"
                    int연산 = db원본Dbc.ExecuteNonQuery(strItemRs)
                    ' The parent-reference update is wrapped so that a file without db상위그룹 does
                    ' not stop the import.
                    Try
                        strItemRs = "Update T_Memochul set db상위그룹 = '" & str변환문자 & "'" + _
                                    "where db상위그룹 = '" & str순서.Replace("'", "''") & "'"
                        int연산 = db원본Dbc.ExecuteNonQuery(strItemRs)
                    Catch ex As Exception
                        '에러가 발생하면 다음문장을 실행합니다.
                    End Try

                    strItemRs = "Update T_Memo set dbMemochulcode = '" & str변환문자 & "'" + _
                                "where dbMemochulcode = '" & str순서.Replace("'", "''") & "'"
                    int연산 = db원본Dbc.ExecuteNonQuery(strItemRs)
                Loop
                rsRecord1.Close()

                '************************************************************************************
                ' 13.메모그룹 테이블
                '************************************************************************************
                rsRecord1 = db원본Dbc.ExecuteReader("Select * from T_Memochul")
                ' The second pass inserts the groups with codes that are already renamed. f_상위메모철
                ' is "0" when the column is missing.
                Do While rsRecord1.Read()

                    str순서 = If(IsDBNull(rsRecord1("dbMemochulCode")), "", Trim(rsRecord1("dbMemochulCode")))

                    str사용 = If(IsDBNull(rsRecord1("dbMemochulTitle")), "t1", Trim(rsRecord1("dbMemochulTitle")))

                    Try
                        str할일 = If(IsDBNull(rsRecord1("db상위그룹")), "", Trim(rsRecord1("db상위그룹")))
                    Catch ex As Exception
                        str할일 = "0"
                    End Try

                    Try
                        str이전예고 = If(IsDBNull(rsRecord1("dbmemochulbonmun")), "", Trim(rsRecord1("dbmemochulbonmun")))
                    Catch ex As Exception
                        str이전예고 = ""
                    End Try

                    Lbl진행.Text = "잠시 기다려주세요....    메모그룹 작업중 : " + str사용
                    Application.DoEvents()

                    strItemRs = "insert into T_Memochul (f_메모철코드,f_메모철제목,f_상위메모철,f_메모철내용)values ('" & str순서.Replace("'", "''") & "','" & str사용.Replace("'", "''") & "','" & str할일.Replace("'", "''") & "','" & str이전예고.Replace("'", "''") & "')"
                    int연산 = db번역Dbc.ExecuteNonQuery(strItemRs)

                Loop
                rsRecord1.Close()

                '************************************************************************************
                ' 14.메모 테이블
                '************************************************************************************
                rsRecord1 = db원본Dbc.ExecuteReader("Select * from T_Memo")
                ' Memos are inserted with the renamed group code, the import time as both entry
                ' and edit time, and the secret flag "0".
                Do While rsRecord1.Read()

                    str순서 = If(IsDBNull(rsRecord1("dbTitle")), "", Trim(rsRecord1("dbTitle")))
                    str사용 = If(IsDBNull(rsRecord1("dbMemochulcode")), "", Trim(rsRecord1("dbMemochulcode")))
                    ' rtxtMemo does the conversion. A body flagged dbrtf "1" is loaded as RTF and
                    ' any other body as plain text; a missing column, or a body the control
                    ' rejects as RTF, falls back to plain text. Reading .Rtf and .Text afterwards
                    ' gives f_본문 in RTF and f_본문텍스트 in plain text either way.
                    Try
                        str할일 = If(IsDBNull(rsRecord1("dbrtf")), "0", Trim(rsRecord1("dbrtf")))
                        If str할일 = "1" Then
                            rtxtMemo.Rtf = If(IsDBNull(rsRecord1("dbbonmun")), "", Trim(rsRecord1("dbbonmun")))
                        Else
                            rtxtMemo.Text = If(IsDBNull(rsRecord1("dbbonmun")), "", Trim(rsRecord1("dbbonmun")))
                        End If
                    Catch ex As Exception
                        rtxtMemo.Text = If(IsDBNull(rsRecord1("dbbonmun")), "", Trim(rsRecord1("dbbonmun")))
                    End Try

                    ' The time is built in yyyyMMddHHmmss form, fourteen digits, once for each
                    ' memo.
                    str일 = Format(Now.Date.Year, "0000") + Format(Now.Date.Month, "00") + Format(Now.Date.Day, "00") + Format(Now.Hour, "00") + Format(Now.Minute, "00") + Format(Now.Second, "00")
                    Lbl진행.Text = "잠시 기다려주세요....    메모관리 테이블 작업중 : " + str순서
                    Application.DoEvents()

                    strItemRs = "insert into T_Memo (f_제목,f_본문,f_본문텍스트,f_메모철코드,f_입력일,f_수정일,f_비밀글)values ('" & str순서.Replace("'", "''") & "','" & rtxtMemo.Rtf.Trim().Replace("'", "''") & "','" & rtxtMemo.Text.Trim().Replace("'", "''") & "','" & str사용.Replace("'", "''") & "','" & str일 & "','" & str일 & "','" & "0" & "')"
                    int연산 = db번역Dbc.ExecuteNonQuery(strItemRs)

                Loop
                rsRecord1.Close()

                Lbl진행.Text = "작업이 성공적으로 끝났습니다."

                '************************************************************************************
                ' ---------------------------------------999.마무리.(통합디비)
                '************************************************************************************
                db번역Dbc.Close() '클래스 닫기
                ' Both clsCdb objects are closed, and their flags cleared, before the written copy
                ' is copied over the live file.
                db번역 = False '클래스 열기,닫기 식별기호.

                db원본Dbc.Close() '클래스 닫기
                db원본 = False '클래스 열기,닫기 식별기호.

                ' The written copy replaces the live file at DbFile_Path. A failure before this
                ' step leaves the live file as it was, because only copies were changed.
                str변경파일명 = My.Application.Info.DirectoryPath + "\zfs30909.mdb"
                str전환파일명 = DbFile_Path
                System.IO.File.Copy(str변경파일명, str전환파일명, True) '작업할 데이터 베이스로 카피한다(덮어씌우기옵션:true).

                '************************************************************************************

                If Db_Open_Plag = False Then
                    ' The main connection is reopened on the replaced file, so the views read the
                    ' imported data.
                    DbOpen()
                End If

                Me.Cursor = Cursors.Default

                MsgBox("2.7버전 자료 가져오기가 완료되었습니다.")

                ' Today's alarm list is reloaded first. After that, only the active MDI child is
                ' refreshed.
                frmMain.grd오늘알람조회() '오늘의 알람목록을 업데이트한다.

                frmForm = frmMain.ActiveMdiChild

                If frmForm Is Nothing Then
                ElseIf frmForm.Name = "frmDaily" Then
                    frmDaily.Grd할일조회()
                    frmDaily.Grd추진사항조회()
                    frmDaily.Grd특기사항조회()
                    frmDaily.DayMemo조회() '전역일메모 조회
                    frmDaily.MonthMemo조회() '전역월메모 조회
                    frmDaily.BackgroundWorker2.RunWorkerAsync()  'BackgroundWorker 컨트롤의 작업 시작
                ElseIf frmForm.Name = "frmMonthly" Then
                    frmMonthly.Calender_build(CStr(frmMonthly.DtpMdate.Value.Year), CStr(frmMonthly.DtpMdate.Value.Month), CStr(frmMonthly.DtpMdate.Value.Day))
                ElseIf frmForm.Name = "frmWeekly" Then
                    frmWeekly.Calender_build()
                ElseIf frmForm.Name = "frmFind" Then
                    frmFind.Grd통합검색()
                End If

                Me.Close()

            Catch ex As Exception

                ' The inner handler cleans up whatever is still open. Each reader is closed if it
                ' was assigned and is open, and each clsCdb is closed only if its flag says it is
                ' open, before the main connection is reopened. rsRecord1 can still be Nothing
                ' when the failure comes early.
                Me.Cursor = Cursors.Default

                If rsRecord1 IsNot Nothing AndAlso Not rsRecord1.IsClosed Then rsRecord1.Close()
                If rsRecord2 IsNot Nothing AndAlso Not rsRecord2.IsClosed Then rsRecord2.Close()
                If Ors IsNot Nothing AndAlso Not Ors.IsClosed Then Ors.Close()
                If db번역 = True Then
                    db번역Dbc.Close() '클래스 닫기
                    db번역 = False '클래스 열기,닫기 식별기호.
                End If
                If db원본 = True Then
                    db원본Dbc.Close() '클래스 닫기
                    db원본 = False '클래스 열기,닫기 식별기호.
                End If

                If Db_Open_Plag = False Then DbOpen()

                Lbl진행.Text = "가져오기 작업을 정상적으로 실행하지 못했습니다."
                ' Err.Number is shown together with the exception message.
                MsgBox(Err.Number & " " & ex.Message, MsgBoxStyle.Exclamation, Me.Text)

            End Try

        Catch ex As Exception
            ' The outer handler catches failures from before the inner Try, such as the copy of
            ' the live file or the opening of the written copy. It only reopens the main
            ' connection and shows the message.
            If Db_Open_Plag = False Then DbOpen()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

    End Sub

End Class
