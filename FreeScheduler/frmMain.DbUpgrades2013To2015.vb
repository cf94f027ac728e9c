' Upgrades the schema of a password-protected Jet 4.0 database in place, and handles several menu
' and toolbar actions of the main form. Each upgrade routine opens an ADOX catalog on DbFile_Path
' to rename or append columns, then writes data through the shared db helper's ExecuteNonQuery and
' ExecuteReader. Schema work and data work therefore use two separate connections to one file, and
' each Update that follows an Append depends on db seeing the column the catalog just added. A
' repair menu item rewrites Null flag fields to '0' across eight tables. The update menu item
' compares a downloaded version string with imVersion before it starts AutoUpdate.exe, and the
' remaining handlers open dialogs or store a menu setting in the ini file.
#Region "IMPORTS"
Imports System.IO.Path
Imports System.IO.Directory
Imports System.Data.Oledb
Imports System.Math
Imports ADOX
Imports Excel = Microsoft.Office.Interop.Excel
#End Region


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Running this twice swaps the columns back, so it must run only once per database. A
    ''' failure shows its message, and renames that already succeeded stay applied.
    ''' </summary>
    Private Sub DbsuJung20130201() '2013-02-01일 부로 계획일정에 인명사용을 위해 f_이름과 f_그룹 필드명을 서로 바꿈
        Dim catNew As New ADOX.Catalog
        Dim col As Object
        Dim ind As ADOX.Index
        Dim keys As ADOX.Key
        Dim tbl As New ADOX.Table

        With catNew
            col = New ADOX.Column
            ind = New ADOX.Index
            keys = New ADOX.Key

            Try
                ' Single quotes in the path are doubled because the path sits inside single quotes
                ' in the connection string; Mode=Share Deny None lets other connections keep the
                ' same file open while the catalog uses it.
                Dim TeMPcon As String = "Provider=Microsoft.Jet.OLEDB.4.0; " & _
                                "Data Source= '" & DbFile_Path.Replace("'", "''") & "' ;" & _
                                "Jet OLEDB:Database Password=<DB_PASSWORD>; Mode=Share Deny None"

                ' Assigning the connection string opens the catalog, so a missing file or a
                ' rejected password goes straight to the Catch before any column is renamed.
                .ActiveConnection = TeMPcon


                ' The swap goes through temporary names because renaming f_이름 directly to f_그룹
                ' would clash with the f_그룹 column that still exists.
                .Tables("T_TaskJuso").Columns("f_이름").Name = "f_예전이름"
                .Tables("T_TaskJuso").Columns("f_그룹").Name = "f_예전그룹"

                ' Trace: the column that began as f_이름 is f_예전이름 at this point and becomes f_그룹
                ' here, and the next line gives the former f_그룹, now f_예전그룹, the name f_이름. A
                ' failure between these steps leaves the table with the temporary names.
                .Tables("T_TaskJuso").Columns("f_예전이름").Name = "f_그룹"
                .Tables("T_TaskJuso").Columns("f_예전그룹").Name = "f_이름"

                tbl = Nothing
                ind = Nothing
                col = Nothing
                catNew = Nothing
            Catch Excep As Exception
                MsgBox(Excep.Message, MsgBoxStyle.Exclamation, Text)
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Appends a two-character text column f_글자색여부 to T_Task, then T_TodoTask, then T_Holiday, and
    ''' fills each table with '0' right after its append. The work stops at the first failure, so
    ''' tables handled before it keep their new column and fill.
    ''' </summary>
    Private Sub DbsuJung20130501() '2013-05-14일 부로 일정에 글자색적용을 위해 f_글자색여부 추가
        Dim catNew As New ADOX.Catalog
        Dim col As Object
        Dim ind As ADOX.Index
        Dim keys As ADOX.Key
        Dim tbl As New ADOX.Table
        col = New ADOX.Column
        ind = New ADOX.Index
        keys = New ADOX.Key
        Dim Result As Integer
        Dim MyQuery As String

        Try
            Cursor = Cursors.WaitCursor

            ' Centres lbl업데이트중 on the form. With Height 600 and a label Height of 40, Top = 300 -
            ' 20 = 280. Application.DoEvents lets the label paint before the blocking schema work
            ' starts.
            lbl업데이트중.Top = Me.Height / 2 - lbl업데이트중.Height / 2
            lbl업데이트중.Left = Me.Width / 2 - lbl업데이트중.Width / 2
            lbl업데이트중.Visible = True
            Application.DoEvents()

            Dim TeMPcon As String = "Provider=Microsoft.Jet.OLEDB.4.0; " & _
                            "Data Source= '" & DbFile_Path.Replace("'", "''") & "' ;" & _
                            "Jet OLEDB:Database Password=<DB_PASSWORD>; Mode=Share Deny None"

            catNew.ActiveConnection = TeMPcon

            ' Create new field object, add attributes, and append.
            col = New ADOX.Column
            With col
                .Name = "f_글자색여부"
                .Type = ADOX.DataTypeEnum.adVarWChar
                .DefinedSize = 2
                .ParentCatalog = catNew
                ' ParentCatalog is set first because Jet-specific properties such as Allow Zero
                ' Length can be reached only once the column is tied to a catalog with a provider.
                ' The setting lets the column store an empty string as well as Null.
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With

            catNew.Tables("T_Task").Columns.Append(col, ADOX.DataTypeEnum.adVarWChar)

            ' Existing rows get '0' at once, so data present at upgrade time never holds Null
            ' here; the repair menu item below treats Null in this column as something to rewrite
            ' to '0'.
            MyQuery = "Update T_Task set f_글자색여부 = '0'"
            Result = db.ExecuteNonQuery(MyQuery)


            ' Create new field object, add attributes, and append.
            col = New ADOX.Column
            ' A new Column object is built for each table instead of reusing the one already
            ' appended to T_Task.
            With col
                .Name = "f_글자색여부"
                .Type = ADOX.DataTypeEnum.adVarWChar
                .DefinedSize = 2
                .ParentCatalog = catNew
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With

            catNew.Tables("T_TodoTask").Columns.Append(col, ADOX.DataTypeEnum.adVarWChar)

            MyQuery = "Update T_TodoTask set f_글자색여부 = '0'"
            Result = db.ExecuteNonQuery(MyQuery)

            ' Create new field object, add attributes, and append.
            col = New ADOX.Column
            With col
                .Name = "f_글자색여부"
                .Type = ADOX.DataTypeEnum.adVarWChar
                .DefinedSize = 2
                .ParentCatalog = catNew
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With

            catNew.Tables("T_Holiday").Columns.Append(col, ADOX.DataTypeEnum.adVarWChar)

            MyQuery = "Update T_Holiday set f_글자색여부 = '0'"
            Result = db.ExecuteNonQuery(MyQuery)

            lbl업데이트중.Visible = False
            Cursor = Cursors.Default
        Catch Excep As Exception
            ' The label and cursor are restored on failure too, but any table altered before the
            ' error keeps its column.
            lbl업데이트중.Visible = False
            Cursor = Cursors.Default

            MsgBox(Excep.Message, MsgBoxStyle.Exclamation, Text)
        End Try

        tbl = Nothing
        ind = Nothing
        col = Nothing
        catNew = Nothing
    End Sub

    ''' <summary>
    ''' Returns True only when both phases succeed. Phase one appends a 30-character text column
    ''' f_카테고리글자색 to T_Categori, and phase two fills it. The second Try runs even when the first one
    ''' failed, so a failed append can be followed by a second message, and the result is False
    ''' either way.
    ''' </summary>
    Public Function DbsuJung20150201() As Boolean '2015-02-01일 부로 카테고리 글자색적용을 위해 T_Categori에 f_카테고리글자색 추가
        Dim catNew As New ADOX.Catalog
        Dim col As Object
        Dim ind As ADOX.Index
        Dim keys As ADOX.Key
        Dim tbl As New ADOX.Table
        col = New ADOX.Column
        ind = New ADOX.Index
        keys = New ADOX.Key
        Dim rs As OleDbDataReader
        Dim Result As Integer
        Dim MyQuery As String
        Dim nCnt As Short
        Dim bRet As Boolean = True

        Try
            Cursor = Cursors.WaitCursor

            Dim TeMPcon As String = "Provider=Microsoft.Jet.OLEDB.4.0; " & _
                            "Data Source= '" & DbFile_Path.Replace("'", "''") & "' ;" & _
                            "Jet OLEDB:Database Password=<DB_PASSWORD>; Mode=Share Deny None"

            catNew.ActiveConnection = TeMPcon

            ' Create new field object, add attributes, and append.
            col = New ADOX.Column
            With col
                .Name = "f_카테고리글자색"
                .Type = ADOX.DataTypeEnum.adVarWChar
                .DefinedSize = 30
                .ParentCatalog = catNew
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With

            catNew.Tables("T_Categori").Columns.Append(col, ADOX.DataTypeEnum.adVarWChar)
        Catch Excep As Exception
            tbl = Nothing
            ind = Nothing
            col = Nothing
            catNew = Nothing

            Cursor = Cursors.Default
            MsgBox(Excep.Message, MsgBoxStyle.Exclamation, Text)
            bRet = False
        End Try

        Try
            ' Every row first gets '-16777216'. The loop below then overwrites it with '-1' only
            ' for rows whose f_카테고리색 appears in Color배경어두운색.
            MyQuery = "Update T_Categori set f_카테고리글자색 = '-16777216'"
            Result = db.ExecuteNonQuery(MyQuery)

            ' The reader stays open on T_Categori while the per-row Updates run through db against
            ' the same table.
            rs = db.ExecuteReader("Select * from T_Categori")
            Do While rs.Read

                ' Scans Color배경어두운색 from index 0 and stops at the first match, so each row is
                ' updated at most once. If the colour text equals element 3, elements 0 to 2 are
                ' checked, one Update runs, and the For exits. A row with no match keeps the value
                ' set above.
                For nCnt = 0 To Color배경어두운색.Length - 1
                    If Color배경어두운색(nCnt) = Trim(rs("f_카테고리색")) Then
                        ' The row is located by comparing the SQL Str of f_id with the VB Str of
                        ' the same id read from the reader.
                        MyQuery = "Update T_Categori set f_카테고리글자색 = '-1'where str(f_id) = '" & Str(rs("f_id")) & "'"
                        Result = db.ExecuteNonQuery(MyQuery)
                        Exit For
                    End If
                Next
            Loop
            rs.Close()
        Catch Excep As Exception
            tbl = Nothing
            ind = Nothing
            col = Nothing
            catNew = Nothing

            Cursor = Cursors.Default
            MsgBox(Excep.Message, MsgBoxStyle.Exclamation, Text)
            bRet = False
        End Try

        Cursor = Cursors.Default
        tbl = Nothing
        ind = Nothing
        col = Nothing
        catNew = Nothing

        Return bRet
    End Function

    ''' <summary>
    ''' The menu item and the toolbar button both call Go휴지통, so they behave the same.
    ''' </summary>
    Private Sub Menu휴지통_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu휴지통.Click
        Go휴지통()
    End Sub

    Private Sub Grd오늘알람_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Grd오늘알람.CellContentClick

    End Sub

    Private Sub Tbtn휴지통_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tbtn휴지통.Click
        Go휴지통()
    End Sub

    Private Sub Mnu일정카테고리_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu일정카테고리.Click
        ' The two category menu items differ only in the string passed to frmCategori.ShowDialog.
        ' Passing Me as owner opens the dialog modally over this form.
        frmCategori.ShowDialog(Me, "일정메인")
    End Sub

    Private Sub Mnu특기카테고리_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu특기카테고리.Click
        frmCategori.ShowDialog(Me, "특기메인")
    End Sub

    ''' <summary>
    ''' Repairs flag columns after the confirmation prompt. For each of eight tables it reads f_id
    ''' and the flag columns, replaces each Null flag with '0', and issues one Update per row only
    ''' when at least one of that row's fields needed changing. T_Task also carries f_인명참여여부 and the
    ''' f_완료 rule.
    ''' </summary>
    Private Sub Mnu352에서360업그레이드임시_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu352에서360업그레이드임시.Click
        Dim 키값 As String
        Dim MyQuery As String
        Dim QueResult As Integer
        Dim rs As OledbDataReader
        Dim 색 As String
        Dim 삭 As String
        Dim 완 As String
        Dim 인 As String
        Dim lngResult As MsgBoxResult

        Dim Msg As String = "프리스케줄러3.52버전에서 3.6.0 이상 버전으로 업그레이드 후 일부 일정이 보이지 않는 현상이 있는경우 실행합니다." & Chr(13) & Chr(10) & Chr(13) & Chr(10) & "이 기능을 실행하시겠습니까? (데이터 양에 따라 시간이 걸릴 수있습니다."
        lngResult = MsgBox(Msg, MsgBoxStyle.YesNo + MsgBoxStyle.Information, "자료복구")
        If lngResult = MsgBoxResult.No Then Exit Sub

        Cursor = Cursors.WaitCursor

        Dim 수정사항있음 As Boolean = False
        ' Each reader stays open while Updates for the same table run through db, and it is closed
        ' before the next table is read.
        rs = db.ExecuteReader("Select f_id, f_년월일, f_삭제여부, f_인명참여여부, f_글자색여부, f_완료 from T_Task")
        Do While rs.Read
            키값 = (rs("f_id"))
            If IsDBNull((rs("f_삭제여부"))) Then : 수정사항있음 = True : 삭 = "0" : Else : 삭 = Trim((rs("f_삭제여부"))) : End If
            If IsDBNull((rs("f_인명참여여부"))) Then : 수정사항있음 = True : 인 = "0" : Else : 인 = Trim((rs("f_인명참여여부"))) : End If
            If IsDBNull((rs("f_글자색여부"))) Then : 수정사항있음 = True : 색 = "0" : Else : 색 = Trim((rs("f_글자색여부"))) : End If
            ' A Null completion flag becomes '0' like the flags above. A flag of "1" is replaced by the
            ' first 8 characters of f_년월일; both mark the row for update. Any other value is only
            ' trimmed and does not force an update.
            If IsDBNull((rs("f_완료"))) Then : 수정사항있음 = True : 완 = "0" : ElseIf Trim((rs("f_완료"))) = "1" Then
                수정사항있음 = True
                완 = Mid((rs("f_년월일")), 1, 8)
            Else
                완 = Trim((rs("f_완료")))
            End If

            ' When any field needs a change, all four fields are written back, with the non-Null
            ' ones trimmed. For example, with f_삭제여부 Null, f_인명참여여부 "1 ", f_글자색여부 "0" and f_완료
            ' "0", one Update writes '0', '1', '0' and '0', and the trailing space is dropped
            ' along the way.
            If 수정사항있음 Then
                MyQuery = "Update T_Task set f_삭제여부 = '" & Replace(삭, "'", "''") & "',f_글자색여부 = '" & Replace(색, "'", "''") & "',f_완료 = '" & Replace(완, "'", "''") & "',f_인명참여여부 = '" & Replace(인, "'", "''") & "'" & _
                            "where str(f_id) = '" & Str(키값) & "'"
                QueResult = db.ExecuteNonQuery(MyQuery)
            End If
            수정사항있음 = False
        Loop
        rs.Close()

        수정사항있음 = False
        ' T_TodoTask and T_Holiday get the same Null-to-'0' handling, but only for f_삭제여부 and
        ' f_글자색여부.
        rs = db.ExecuteReader("Select f_id, f_삭제여부, f_글자색여부 from T_TodoTask")
        Do While rs.Read
            키값 = (rs("f_id"))
            If IsDBNull((rs("f_삭제여부"))) Then : 수정사항있음 = True : 삭 = "0" : Else : 삭 = Trim((rs("f_삭제여부"))) : End If
            If IsDBNull((rs("f_글자색여부"))) Then : 수정사항있음 = True : 색 = "0" : Else : 색 = Trim((rs("f_글자색여부"))) : End If

            If 수정사항있음 Then
                MyQuery = "Update T_TodoTask set f_글자색여부 = '" & Replace(색, "'", "''") & "',f_삭제여부 = '" & Replace(삭, "'", "''") & "'" & _
                            "where str(f_id) = '" & Str(키값) & "'"
                QueResult = db.ExecuteNonQuery(MyQuery)
            End If
            수정사항있음 = False
        Loop
        rs.Close()

        수정사항있음 = False
        rs = db.ExecuteReader("Select f_id, f_삭제여부, f_글자색여부 from T_Holiday")
        Do While rs.Read
            키값 = (rs("f_id"))
            If IsDBNull((rs("f_삭제여부"))) Then : 수정사항있음 = True : 삭 = "0" : Else : 삭 = Trim((rs("f_삭제여부"))) : End If
            If IsDBNull((rs("f_글자색여부"))) Then : 수정사항있음 = True : 색 = "0" : Else : 색 = Trim((rs("f_글자색여부"))) : End If

            If 수정사항있음 Then
                MyQuery = "Update T_Holiday set f_글자색여부 = '" & Replace(색, "'", "''") & "',f_삭제여부 = '" & Replace(삭, "'", "''") & "'" & _
                            "where str(f_id) = '" & Str(키값) & "'"
                QueResult = db.ExecuteNonQuery(MyQuery)
            End If
            수정사항있음 = False
        Loop
        rs.Close()

        수정사항있음 = False
        ' T_Juso, T_Daymemo, T_Memo, T_MemoChul and T_MonthMemo are checked for f_삭제여부 alone,
        ' using the same per-row pattern.
        rs = db.ExecuteReader("Select f_id, f_삭제여부 from T_Juso")
        Do While rs.Read
            키값 = (rs("f_id"))
            If IsDBNull((rs("f_삭제여부"))) Then : 수정사항있음 = True : 삭 = "0" : Else : 삭 = Trim((rs("f_삭제여부"))) : End If

            If 수정사항있음 Then
                MyQuery = "Update T_Juso set f_삭제여부 = '" & Replace(삭, "'", "''") & "'" & _
                            "where str(f_id) = '" & Str(키값) & "'"
                QueResult = db.ExecuteNonQuery(MyQuery)
            End If
            수정사항있음 = False
        Loop
        rs.Close()

        수정사항있음 = False
        rs = db.ExecuteReader("Select f_id, f_삭제여부 from T_Daymemo")
        Do While rs.Read
            키값 = (rs("f_id"))
            If IsDBNull((rs("f_삭제여부"))) Then : 수정사항있음 = True : 삭 = "0" : Else : 삭 = Trim((rs("f_삭제여부"))) : End If

            If 수정사항있음 Then
                MyQuery = "Update T_Daymemo set f_삭제여부 = '" & Replace(삭, "'", "''") & "'" & _
                            "where str(f_id) = '" & Str(키값) & "'"
                QueResult = db.ExecuteNonQuery(MyQuery)
            End If
            수정사항있음 = False
        Loop
        rs.Close()

        수정사항있음 = False
        rs = db.ExecuteReader("Select f_id, f_삭제여부 from T_Memo")
        Do While rs.Read
            키값 = (rs("f_id"))
            If IsDBNull((rs("f_삭제여부"))) Then : 수정사항있음 = True : 삭 = "0" : Else : 삭 = Trim((rs("f_삭제여부"))) : End If

            If 수정사항있음 Then
                MyQuery = "Update T_Memo set f_삭제여부 = '" & Replace(삭, "'", "''") & "'" & _
                            "where str(f_id) = '" & Str(키값) & "'"
                QueResult = db.ExecuteNonQuery(MyQuery)
            End If
            수정사항있음 = False
        Loop
        rs.Close()

        수정사항있음 = False
        rs = db.ExecuteReader("Select f_id, f_삭제여부 from T_MemoChul")
        Do While rs.Read
            키값 = (rs("f_id"))
            If IsDBNull((rs("f_삭제여부"))) Then : 수정사항있음 = True : 삭 = "0" : Else : 삭 = Trim((rs("f_삭제여부"))) : End If

            If 수정사항있음 Then
                MyQuery = "Update T_MemoChul set f_삭제여부 = '" & Replace(삭, "'", "''") & "'" & _
                            "where str(f_id) = '" & Str(키값) & "'"
                QueResult = db.ExecuteNonQuery(MyQuery)
            End If
            수정사항있음 = False
        Loop
        rs.Close()

        수정사항있음 = False
        rs = db.ExecuteReader("Select f_id, f_삭제여부 from T_MonthMemo")
        Do While rs.Read
            키값 = (rs("f_id"))
            If IsDBNull((rs("f_삭제여부"))) Then : 수정사항있음 = True : 삭 = "0" : Else : 삭 = Trim((rs("f_삭제여부"))) : End If

            If 수정사항있음 Then
                MyQuery = "Update T_MonthMemo set f_삭제여부 = '" & Replace(삭, "'", "''") & "'" & _
                            "where str(f_id) = '" & Str(키값) & "'"
                QueResult = db.ExecuteNonQuery(MyQuery)
            End If
            수정사항있음 = False
        Loop
        rs.Close()

        ' DataReflash runs once, after every table has been patched, rather than after each one.
        DataReflash()

        Cursor = Cursors.Default
        MsgBox("작업 완료")
    End Sub

    Private Sub MnuUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuUpdate.Click
        ' The outer Catch is empty, so any exception not handled inside, such as a failed
        ' download, ends the handler without a message.
        Try
            If (My.Computer.Network.IsAvailable) Then
                Dim WC As System.Net.WebClient
                Dim StrUpd As String
                WC = New System.Net.WebClient
                StrUpd = WC.DownloadString("http://updates.example/fsver.txt")
                ' A reply longer than 20 characters is treated as unusable. A reply starting with
                ' "0" is reported as the server being unable to answer, and neither case gets as
                ' far as the version comparison.
                If Len(StrUpd) > 20 Then
                    MsgBox("업데이트를 확인할 수 없습니다. 네트워크 연결을 확인해주세요...")
                    Return
                End If
                If Mid(StrUpd, 1, 1) = "0" Then : MsgBox("현재 서버 사정으로 업데이트를 확인할 수 없습니다. 다음에 확인하세요.") : Return : End If

                ' The reply and imVersion are compared as strings, not as version numbers.
                If StrUpd > imVersion Then
                    Try
                        Dim Result As MsgBoxResult
                        Dim Msg As String = "최신버전이 존재합니다." & Chr(13) & Chr(10) & Chr(13) & Chr(10) & "업데이트 프로그램을 실행할까요?"
                        Result = MsgBox(Msg, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "삭제")
                        If Result = MsgBoxResult.No Then Return

                        ' End stops this process right after AutoUpdate.exe is launched from the
                        ' application folder, skipping the form's normal closing events.
                        Process_Start_Link(IO.Path.Combine(My.Application.Info.DirectoryPath, "AutoUpdate.exe"))
                        End
                    Catch Ex As Exception
                        ' Err.Number is checked alongside the caught exception; 5 gets the message
                        ' naming the AutoUpdate.exe path, and any other error shows its own text.
                        If Err.Number = 5 Then : MsgBox(My.Application.Info.DirectoryPath & "\AutoUpdate.exe" & " 파일을 찾을 수 없습니다.")
                        Else : MsgBox(Ex.Message, MsgBoxStyle.Exclamation, Text)
                        End If
                    End Try
                Else
                    MsgBox("현재 프리스케줄러 최신버전을 사용하고있습니다..")
                End If
            Else
                MsgBox("네트워크 연결을 확인하세요")
            End If
        Catch EX As Exception

        End Try
    End Sub

    Private Sub MnuPhraseView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuPhraseView.Click
        ' The new Checked value is stored in IniFileName under section fsched, key bln경구보이기,
        ' before the label is shown or hidden. Sub_Phrase is called only when the label becomes
        ' visible.
        WriteIni(IniFileName, "fsched", "bln경구보이기", MnuPhraseView.Checked)

        If MnuPhraseView.Checked Then
            Lbl경구.Visible = True
            Sub_Phrase()
        Else
            Lbl경구.Visible = False
        End If
    End Sub
End Class
