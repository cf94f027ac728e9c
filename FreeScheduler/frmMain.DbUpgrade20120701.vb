' Upgrades an existing Jet database in place, in two channels: an ADOX catalog opened on the file
' at DbFile_Path makes the schema changes, while db.ExecuteNonQuery and db.ExecuteReader run plain
' SQL against the same file. Each new column is appended through the catalog first and then filled
' by an UPDATE, so the order of steps matters. The steps add category color and order columns to
' T_Categori, a 'f_삭제여부' column to many tables, and a new table T_TaskJuso, then widen T_Task.f_완료
' and rewrite its '1' values. A wait cursor and a centered label show progress, and the catch
' block restores both and reports any error. Nothing checks whether a column or table already
' exists, so the procedure assumes a database that has not yet been upgraded.
Imports ADOX

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Steps run strictly in sequence with no transaction, so a failure partway leaves every
    ''' earlier schema change and update in place.
    ''' </summary>
    Private Sub DbsuJung20120701()
        Dim cat As New Catalog
        Dim tbl As New Table
        Dim col As Object = New Column
        Dim ind As New Index
        Dim key As New Key

        Dim effected_rows As Integer
        Dim insSQL As String
        Dim mySQL As String
        Dim cnt As Integer
        ' Starts as Nothing so the catch block can tell whether the reader was ever opened before
        ' closing it.
        Dim dr As OleDb.OleDbDataReader = Nothing

        Try
            Me.Cursor = Cursors.WaitCursor
            ' Centers the label on the form, for example a form height of 600 and a label height
            ' of 20 give a Top of 290.
            lbl업데이트중.Top = (Me.Height / 2) - (lbl업데이트중.Height / 2)
            lbl업데이트중.Left = (Me.Width / 2) - (lbl업데이트중.Width / 2)
            lbl업데이트중.Visible = True
            ' Lets the label and cursor repaint before the long blocking schema work starts on the
            ' UI thread.
            Application.DoEvents()

            Dim cnstr As String

            ' Doubling single quotes keeps a path with an apostrophe inside the quoted Data Source
            ' value, so O'Brien becomes O''Brien; Share Deny None lets the separate db connection
            ' use the file at the same time.
            cnstr = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" & DbFile_Path.Replace("'", "''") & "' ;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER; Mode=Share Deny None"

            ' Assigning a connection string makes ADOX open its own connection to the file.
            cat.ActiveConnection = cnstr


            '--------------------------------------------------------------------
            'T_Categori테이블에 f_카테고리색, f_카테고리순서 추가
            col = New Column
            With col
                .Name = "f_카테고리색"
                .Type = ADOX.DataTypeEnum.adVarWChar
                .DefinedSize = 30
                ' ParentCatalog must be set before the provider-specific Jet property below can be
                ' read or set on the new column.
                .ParentCatalog = cat
                ' Without this, the column would reject empty strings as values.
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            cat.Tables("T_Categori").Columns.Append(col, ADOX.DataTypeEnum.adVarWChar)
            ' No Jet property is set on this column, so it is appended without a ParentCatalog.
            col = New Column
            With col
                .Name = "f_카테고리순서"
                .Type = ADOX.DataTypeEnum.adInteger
            End With
            cat.Tables("T_Categori").Columns.Append(col, ADOX.DataTypeEnum.adVarWChar)

            ' Runs only after both columns exist; every row first gets the defaults, which the
            ' targeted updates below then overwrite.
            mySQL = "Update T_Categori set f_카테고리색 = '-1',f_카테고리순서 = '1'"
            effected_rows = db.ExecuteNonQuery(mySQL)

            ' Only rows whose f_이름 matches get a specific color value; any other category keeps
            ' the '-1' set just above.
            mySQL = "Update T_Categori set f_카테고리색 = '-198000'" &
                "where f_이름 = '업무'"
            effected_rows = db.ExecuteNonQuery(mySQL)

            mySQL = "Update T_Categori set f_카테고리색 = '-8859288'" &
                "where f_이름 = '개인'"
            effected_rows = db.ExecuteNonQuery(mySQL)

            mySQL = "Update T_Categori set f_카테고리색 = '-4122075'" &
                "where f_이름 = '공휴일'"
            effected_rows = db.ExecuteNonQuery(mySQL)

            mySQL = "Update T_Categori set f_카테고리색 = '-410999'" &
                "where f_이름 = '기념일'"
            effected_rows = db.ExecuteNonQuery(mySQL)

            ' Runs after the bulk updates, so this new row's color and order come only from the
            ' values listed here.
            insSQL = "insert into T_Categori " _
                    & "(f_소속,f_코드,f_이름,f_필터,f_카테고리색,f_카테고리순서)" _
                    & "values " _
                    & "('특기','t0','','1','-1','1')"

            effected_rows = db.ExecuteNonQuery(insSQL)
            '---------------------------------------------------------------------------------

            col = New Column
            With col
                .Name = "f_삭제여부"
                .Type = ADOX.DataTypeEnum.adVarWChar
                .DefinedSize = 20
                .ParentCatalog = cat
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With

            ' T_Task gets two new text flags, both appended before the single UPDATE that fills
            ' them.
            cat.Tables("T_Task").Columns.Append(col, ADOX.DataTypeEnum.adVarWChar)

            col = New Column
            With col
                .Name = "f_인명참여여부"
                .Type = ADOX.DataTypeEnum.adVarWChar
                .DefinedSize = 2
                .ParentCatalog = cat
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            cat.Tables("T_Task").Columns.Append(col, ADOX.DataTypeEnum.adVarWChar)

            ' Gives existing task rows '0' in both new columns instead of Null.
            mySQL = "Update T_Task set f_삭제여부 = '0',f_인명참여여부 = '0'"
            effected_rows = db.ExecuteNonQuery(mySQL)

            '-----------------------------------------------------

            col = New Column
            With col
                .Name = "f_삭제여부"
                .Type = ADOX.DataTypeEnum.adVarWChar
                .DefinedSize = 20
                .ParentCatalog = cat
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With

            ' Same pattern as T_Task: append 'f_삭제여부' with zero-length strings allowed, then set
            ' it to '0' on every existing row; the same repeats for each table below.
            cat.Tables("T_TodoTask").Columns.Append(col, ADOX.DataTypeEnum.adVarWChar)
            mySQL = "Update T_TodoTask set f_삭제여부 = '0'"
            effected_rows = db.ExecuteNonQuery(mySQL)

            '-----------------------------------------------------

            col = New Column
            With col
                .Name = "f_삭제여부"
                .Type = ADOX.DataTypeEnum.adVarWChar
                .DefinedSize = 20
                .ParentCatalog = cat
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With

            cat.Tables("T_Holiday").Columns.Append(col, ADOX.DataTypeEnum.adVarWChar)
            mySQL = "Update T_Holiday set f_삭제여부 = '0'"
            effected_rows = db.ExecuteNonQuery(mySQL)

            '-----------------------------------------------------

            col = New Column
            With col
                .Name = "f_삭제여부"
                .Type = ADOX.DataTypeEnum.adVarWChar
                .DefinedSize = 20
                .ParentCatalog = cat
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With

            cat.Tables("T_Juso").Columns.Append(col, ADOX.DataTypeEnum.adVarWChar)
            mySQL = "Update T_Juso set f_삭제여부 = '0'"
            effected_rows = db.ExecuteNonQuery(mySQL)

            '-----------------------------------------------------

            col = New Column
            With col
                .Name = "f_삭제여부"
                .Type = ADOX.DataTypeEnum.adVarWChar
                .DefinedSize = 20
                .ParentCatalog = cat
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            cat.Tables("T_Daymemo").Columns.Append(col, ADOX.DataTypeEnum.adVarWChar)
            mySQL = "Update T_Daymemo set f_삭제여부 = '0'"
            effected_rows = db.ExecuteNonQuery(mySQL)

            '-----------------------------------------------------

            col = New Column
            With col
                .Name = "f_삭제여부"
                .Type = ADOX.DataTypeEnum.adVarWChar
                .DefinedSize = 20
                .ParentCatalog = cat
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With

            cat.Tables("T_Memo").Columns.Append(col, ADOX.DataTypeEnum.adVarWChar)
            mySQL = "Update T_Memo set f_삭제여부 = '0'"
            effected_rows = db.ExecuteNonQuery(mySQL)

            '------------------------------------------------------

            col = New Column
            With col
                .Name = "f_삭제여부"
                .Type = ADOX.DataTypeEnum.adVarWChar
                .DefinedSize = 20
                .ParentCatalog = cat
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            cat.Tables("T_MemoChul").Columns.Append(col, ADOX.DataTypeEnum.adVarWChar)
            mySQL = "Update T_MemoChul set f_삭제여부 = '0'"
            effected_rows = db.ExecuteNonQuery(mySQL)
            '------------------------------------------------------
            col = New Column
            With col
                .Name = "f_삭제여부"
                .Type = ADOX.DataTypeEnum.adVarWChar
                .DefinedSize = 20
                .ParentCatalog = cat
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            cat.Tables("T_MonthMemo").Columns.Append(col, ADOX.DataTypeEnum.adVarWChar)
            mySQL = "Update T_MonthMemo set f_삭제여부 = '0'"
            effected_rows = db.ExecuteNonQuery(mySQL)
            '------------------------------------------------------
            tbl = New Table
            tbl.Name = "T_TaskJuso"
            cat.Tables.Append(tbl)

            col = New Column
            With col
                .Name = "f_id"
                .Type = ADOX.DataTypeEnum.adInteger
                .ParentCatalog = cat
                ' Jet assigns f_id values itself on insert.
                .Properties("Autoincrement") = True
            End With
            cat.Tables("T_TaskJuso").Columns.Append(col, ADOX.DataTypeEnum.adVarWChar)

            ' The key is built after f_id is appended, because a primary key can only name a
            ' column that already exists in the table.
            key = New Key
            With key
                .Name = "PrimaryKey"
                .Type = ADOX.KeyTypeEnum.adKeyPrimary
                .RelatedTable = "T_TaskJuso"
                .Columns.Append("f_id", ADOX.DataTypeEnum.adVarWChar)
            End With
            cat.Tables("T_TaskJuso").Keys.Append(key, ADOX.KeyTypeEnum.adKeyPrimary)

            ' The two integer columns set no Jet property, so they need no zero-length setting.
            col = New Column
            With col
                .Name = "f_일정코드"
                .Type = ADOX.DataTypeEnum.adInteger
                .ParentCatalog = cat
            End With
            cat.Tables("T_TaskJuso").Columns.Append(col, ADOX.DataTypeEnum.adVarWChar)

            col = New Column
            With col
                .Name = "f_주소록코드"
                .Type = ADOX.DataTypeEnum.adInteger
                .ParentCatalog = cat
            End With
            cat.Tables("T_TaskJuso").Columns.Append(col, ADOX.DataTypeEnum.adVarWChar)

            col = New Column
            With col
                .Name = "f_이름"
                .Type = ADOX.DataTypeEnum.adVarWChar
                .DefinedSize = 60
                .ParentCatalog = cat
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            cat.Tables("T_TaskJuso").Columns.Append(col, ADOX.DataTypeEnum.adVarWChar)

            col = New Column
            With col
                .Name = "f_그룹"
                .Type = ADOX.DataTypeEnum.adVarWChar
                .DefinedSize = 30
                .ParentCatalog = cat
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            cat.Tables("T_TaskJuso").Columns.Append(col, ADOX.DataTypeEnum.adVarWChar)

            col = New Column
            With col
                .Name = "f_구분"
                .Type = ADOX.DataTypeEnum.adVarWChar
                .DefinedSize = 30
                .ParentCatalog = cat
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            cat.Tables("T_TaskJuso").Columns.Append(col, ADOX.DataTypeEnum.adVarWChar)

            ' Widening f_완료 to Text(12) must come before the loop below, which stores up to 8
            ' characters in that column.
            mySQL = "ALTER TABLE T_Task ALTER COLUMN f_완료 Text(12)"
            db.ExecuteNonQuery(mySQL)

            ' Reads only rows whose f_완료 is still the old value '1'.
            dr = db.ExecuteReader("Select f_id, f_년월일 from T_Task where f_완료 = '1'")
            While dr.Read
                ' Replaces '1' with the first 8 characters of f_년월일, so a 12-character value keeps
                ' only its first 8; both sides of the WHERE use Str, whose leading space for
                ' positive numbers appears on both sides and so still matches.
                mySQL = "Update T_Task set f_완료 = '" & Mid(dr.Item("f_년월일"), 1, 8) & "' where str(f_id) = '" & Str(dr.Item("f_id")) & "'"
                effected_rows = db.ExecuteNonQuery(mySQL)
                cnt = 2
            End While
            ' The reader is closed on the normal path here and only in the catch block otherwise.
            dr.Close()

            lbl업데이트중.Visible = False
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            ' dr is still Nothing if the failure came before the reader opened, and already closed
            ' if it came after.
            If dr IsNot Nothing AndAlso Not dr.IsClosed Then dr.Close()
            lbl업데이트중.Visible = False
            Me.Cursor = Cursors.Default
            ' Only the message is shown; earlier steps are not undone.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try

        ' Runs on both paths, dropping references to the ADOX objects after the Try block ends.
        tbl = Nothing
        ind = Nothing
        col = Nothing
        cat = Nothing
    End Sub

End Class
