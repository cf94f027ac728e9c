Public Class frmDbCompact

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        CompactRepair()
    End Sub

    ''' <summary>
    ''' Compacts a working copy rather than the live file, so the original is overwritten only after
    ''' compaction has succeeded; any open connection is closed first so the file can be copied and
    ''' later replaced.
    ''' </summary>
    Sub CompactRepair()
        ' Compact Database and Repair
        Try
            Dim source As String = mdl1.DbFile_Path
            Dim dest1 As String = My.Application.Info.DirectoryPath & "\" & "zfs30909.mdb"
            Dim dest2 As String = My.Application.Info.DirectoryPath & "\" & "yfs30909.mdb"

            Dim JE As New JRO.JetEngine
            Try
                ' Errors while closing are swallowed so that compaction is still attempted.
                If (mdl1.Db_Open_Plag) Then
                    DbClose()
                End If
            Catch ex As Exception

            End Try

            ' Overwrites any working copy left over from an earlier run.
            System.IO.File.Copy(source, dest1, True)
            ' A compacted file left by an earlier failed run would block compaction.
            System.IO.File.Delete(dest2)

            ' JRO compacts the working copy into the second path, and Engine Type 5 writes the
            ' output in Jet 4.0 format.
            JE.CompactDatabase("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & dest1 & _
            ";Jet OLEDB:Database Password=" & "YOUR_DB_PASSWORD", "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & dest2 & _
            ";Jet OLEDB:Engine Type=5" & _
            ";Jet OLEDB:Database Password=" & "YOUR_DB_PASSWORD")

            ' Reached only after compaction succeeds, so the compacted file replaces the original
            ' here.
            System.IO.File.Copy(dest2, source, True)

            System.IO.File.Delete(dest1)
            System.IO.File.Delete(dest2)
            If mdl1.Db_Open_Plag = False Then
                DbOpen()
            End If
            MsgBox("압축 성공!", MsgBoxStyle.OkOnly, "압축 및 오류복구")

            Me.Close()

        Catch ex As Exception
            MsgBox("Error: " & ex.Source & ": " & ex.Message, MsgBoxStyle.OkOnly, "Compact and Repair")
            ' Reopens the connection after any failed step so the application can go on using the
            ' database.
            If mdl1.Db_Open_Plag = False Then
                DbOpen()
            End If
        End Try
    End Sub

    Private Sub frmDbCompact_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Shows which database file will be compacted.
        Me.lbl대상.Text = mdl1.DbFile_Path
    End Sub
End Class
