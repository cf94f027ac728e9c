' Upgrades an existing Jet database in place by adding fourteen text columns to four option tables
' through an ADOX catalog, then filling them with starting values. The first Try block opens its
' own catalog on DbFile_Path and appends every column. The second block goes through the shared db
' helper to run UPDATE and ALTER statements and to read one stored value into the INI file. The
' second block needs the new columns to exist. A failure in the first block is only shown in a
' message box, and the second block still runs afterwards.
Imports FreeScheduler.mdl1 'db

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub DbsuJung20101001()
        Dim cat2 As New ADOX.Catalog
        Dim col As Object
        Dim idx2 As ADOX.Index
        Dim tbl As New ADOX.Table
        col = New ADOX.Column
        idx2 = New ADOX.Index

        'Jet 4.0 OLE DB
        Dim sConnstr3 As String
        Dim rs As System.Data.OleDb.OleDbDataReader

        Try
            ' Single quotes in the path are doubled so that a path containing one does not close
            ' the quoted Data Source value early. For example, C:\O'Neil\a.mdb becomes
            ' C:\O''Neil\a.mdb.
            sConnstr3 = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source= '" & DbFile_Path.Replace("'", "''") & "' ;" & _
                "Jet OLEDB:Database Password=<db-password>; Mode=Share Deny None"
            cat2.let_ActiveConnection(sConnstr3)

            ' Every column below is built the same way. ParentCatalog has to be set before the
            ' provider-specific "Jet OLEDB:Allow Zero Length" property can be reached, because
            ' ADOX fills a column's Properties collection only once the column is tied to a
            ' catalog. That property lets each new text field hold an empty string.
            col = New ADOX.Column
            With col
                .Name = "f_주소라벨기본설정"
                .Type = ADOX.DataTypeEnum.adVarWChar
                .DefinedSize = 10
                .ParentCatalog = cat2
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            '끝나면 테이블에 Append
            cat2.Tables("T_JusoOption").Columns.Append(col, ADOX.DataTypeEnum.adVarWChar)

            col = New ADOX.Column
            With col
                .Name = "f_라벨셋1"
                .Type = ADOX.DataTypeEnum.adVarWChar
                .DefinedSize = 200
                .ParentCatalog = cat2
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            '끝나면 테이블에 Append
            cat2.Tables("T_JusoOption").Columns.Append(col, ADOX.DataTypeEnum.adVarWChar)

            col = New ADOX.Column
            With col
                .Name = "f_라벨셋2"
                .Type = ADOX.DataTypeEnum.adVarWChar
                .DefinedSize = 200
                .ParentCatalog = cat2
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            '끝나면 테이블에 Append
            cat2.Tables("T_JusoOption").Columns.Append(col, ADOX.DataTypeEnum.adVarWChar)

            col = New ADOX.Column
            With col
                .Name = "f_라벨셋3"
                .Type = ADOX.DataTypeEnum.adVarWChar
                .DefinedSize = 200
                .ParentCatalog = cat2
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            '끝나면 테이블에 Append
            cat2.Tables("T_JusoOption").Columns.Append(col, ADOX.DataTypeEnum.adVarWChar)

            col = New ADOX.Column
            With col
                .Name = "f_라벨셋4"
                .Type = ADOX.DataTypeEnum.adVarWChar
                .DefinedSize = 200
                .ParentCatalog = cat2
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            '끝나면 테이블에 Append
            cat2.Tables("T_JusoOption").Columns.Append(col, ADOX.DataTypeEnum.adVarWChar)

            col = New ADOX.Column
            With col
                .Name = "f_라벨셋5인덱스"
                .Type = ADOX.DataTypeEnum.adVarWChar
                .DefinedSize = 10
                .ParentCatalog = cat2
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            '끝나면 테이블에 Append
            cat2.Tables("T_JusoOption").Columns.Append(col, ADOX.DataTypeEnum.adVarWChar)

            col = New ADOX.Column
            With col
                .Name = "f_메모인증여부"
                .Type = ADOX.DataTypeEnum.adVarWChar
                .DefinedSize = 4
                .ParentCatalog = cat2
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            '끝나면 테이블에 Append
            cat2.Tables("T_JusoOption").Columns.Append(col, ADOX.DataTypeEnum.adVarWChar)

            col = New ADOX.Column
            With col
                .Name = "f_주소록홀수줄배경색"
                .Type = ADOX.DataTypeEnum.adVarWChar
                .DefinedSize = 30
                .ParentCatalog = cat2
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            '끝나면 테이블에 Append
            cat2.Tables("T_JusoOption").Columns.Append(col, ADOX.DataTypeEnum.adVarWChar)

            col = New ADOX.Column
            With col
                .Name = "f_주소록홀수줄배경색여부"
                .Type = ADOX.DataTypeEnum.adVarWChar
                .DefinedSize = 4
                .ParentCatalog = cat2
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            '끝나면 테이블에 Append
            cat2.Tables("T_JusoOption").Columns.Append(col, ADOX.DataTypeEnum.adVarWChar)

            ' From here on, the columns go to T_Option, T_Option2 and T_Holiday rather than
            ' T_JusoOption. Nine columns were added to T_JusoOption above.
            col = New ADOX.Column
            With col
                .Name = "f_홀수줄배경색"
                .Type = ADOX.DataTypeEnum.adVarWChar
                .DefinedSize = 30
                .ParentCatalog = cat2
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            '끝나면 테이블에 Append
            cat2.Tables("T_Option").Columns.Append(col, ADOX.DataTypeEnum.adVarWChar)

            col = New ADOX.Column
            With col
                .Name = "f_홀수줄배경색여부"
                .Type = ADOX.DataTypeEnum.adVarWChar
                .DefinedSize = 4
                .ParentCatalog = cat2
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            '끝나면 테이블에 Append
            cat2.Tables("T_Option").Columns.Append(col, ADOX.DataTypeEnum.adVarWChar)

            col = New ADOX.Column
            With col
                .Name = "f_특기알람기본소리"
                .Type = ADOX.DataTypeEnum.adVarWChar
                .DefinedSize = 200
                .ParentCatalog = cat2
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            '끝나면 테이블에 Append
            cat2.Tables("T_Option").Columns.Append(col, ADOX.DataTypeEnum.adVarWChar)

            col = New ADOX.Column
            With col
                .Name = "f_월간다른달배경색"
                .Type = ADOX.DataTypeEnum.adVarWChar
                .DefinedSize = 30
                .ParentCatalog = cat2
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            '끝나면 테이블에 Append
            cat2.Tables("T_Option2").Columns.Append(col, ADOX.DataTypeEnum.adVarWChar)

            col = New ADOX.Column
            With col
                .Name = "f_알람예고일"
                .Type = ADOX.DataTypeEnum.adVarWChar
                .DefinedSize = 10
                .ParentCatalog = cat2
                .Properties("Jet OLEDB:Allow Zero Length") = True
            End With
            '끝나면 테이블에 Append
            cat2.Tables("T_Holiday").Columns.Append(col, ADOX.DataTypeEnum.adVarWChar)

        Catch ex As Exception
            ' The error is only reported. Execution falls through to the data step below, even
            ' when some columns were not created.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)

        End Try

        ' The local references to the catalog objects are dropped before the second block starts
        ' working through the separate db connection.
        tbl = Nothing
        idx2 = Nothing
        col = Nothing
        cat2 = Nothing

        Try

            Dim lngRecordCount As Integer
            Dim stre As String

            Dim str라벨셋1 As String
            Dim str라벨셋2 As String
            Dim str라벨셋3 As String
            Dim str라벨셋4 As String

            Dim str주소라벨기본설정 As String
            str주소라벨기본설정 = "0"

            ' The four label sets start from the same fixed string. It is stored as written and is
            ' not parsed here.
            str라벨셋1 = "00.50000.50003.50009.50000.50000.40000.50000.90001.50001.45006.00002.20006.30002.24008.60002.80000.20000.200"
            str라벨셋2 = "00.50000.50003.50009.50000.50000.40000.50000.90001.50001.45006.00002.20006.30002.24008.60002.80000.20000.200"
            str라벨셋3 = "00.50000.50003.50009.50000.50000.40000.50000.90001.50001.45006.00002.20006.30002.24008.60002.80000.20000.200"
            str라벨셋4 = "00.50000.50003.50009.50000.50000.40000.50000.90001.50001.45006.00002.20006.30002.24008.60002.80000.20000.200"

            ' The UPDATE has no WHERE clause, so it overwrites these columns in every row of
            ' T_JusoOption. All values are constant literals, so no quoting is needed. If any
            ' column named here was not created above, the statement throws and the rest of this
            ' block is skipped.
            stre = "Update T_JusoOption set f_주소라벨기본설정 = '" & str주소라벨기본설정 & _
                   "',f_라벨셋1 = '" & str라벨셋1 & _
                   "',f_라벨셋2 = '" & str라벨셋2 & _
                   "',f_라벨셋3 = '" & str라벨셋3 & _
                   "',f_라벨셋4 = '" & str라벨셋4 & "',f_메모인증여부 = '1',f_주소록홀수줄배경색 = '-1572890',f_주소록홀수줄배경색여부 = '1',f_라벨셋5인덱스 = '0'"

            ' The affected-row count returned by ExecuteNonQuery is assigned but not checked.
            lngRecordCount = db.ExecuteNonQuery(stre)

            ' Gives the three new T_Option columns their starting values in every row.
            stre = "Update T_Option set f_홀수줄배경색여부 = '1',f_특기알람기본소리 = '기본파일',f_홀수줄배경색 = '-1572890'"
            lngRecordCount = db.ExecuteNonQuery(stre)

            ' Sets the single new T_Option2 column in every row.
            stre = "Update T_Option2 set f_월간다른달배경색 = '-2894893'"
            lngRecordCount = db.ExecuteNonQuery(stre)

            ' Every T_Holiday row gets the same value, '9999', in the new column.
            stre = "Update T_Holiday set f_알람예고일 = '9999'"
            lngRecordCount = db.ExecuteNonQuery(stre)

            ' Widens an existing column in T_Juso. This uses Jet SQL DDL through db rather than
            ' ADOX.
            stre = "ALTER TABLE T_Juso ALTER COLUMN f_홈페이지 Text(240)"
            db.ExecuteNonQuery(stre)

            ' Reads the stored value from T_JusoOption so it can be copied into the INI file.
            rs = db.ExecuteReader("Select f_사진드라이브 from T_JusoOption")

            ' Only the first row returned is used. If the table has no rows, nothing is written to
            ' the INI file.
            If rs.Read Then
                ' The value is trimmed before being written under section "fsched", key
                ' "str사진드라이브".
                WriteIni(IniFileName, "fsched", "str사진드라이브", Trim(rs("f_사진드라이브")))
            End If

            rs.Close()


        Catch ex As Exception
            ' Errors from the UPDATE, ALTER or read steps are shown the same way as in the first
            ' block. The method then returns normally.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)

        End Try
    End Sub

End Class
