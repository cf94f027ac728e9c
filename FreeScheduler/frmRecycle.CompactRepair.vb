' Compacts and repairs the Jet database at DbFile_Path, and also handles two grid events on the
' form. CompactRepair first closes the database if Db_Open_Plag is True. It then copies the file
' to a work copy, compacts that copy into a second temporary file with JRO and copies the result
' back over the original. Both temporary files are deleted afterwards, and the database is
' reopened on success or failure. The radio button change reloads the grid through GrdRecycle조회,
' and resizing adjusts the columns only once iM폼완전실행이후 is True.
Imports System.IO
Partial Public Class frmRecycle
    Inherits System.Windows.Forms.Form

    Public Sub CompactRepair()
        Try
            Dim strFileName1, strFileName2 As String
            strFileName1 = DbFile_Path
            strFileName2 = My.Application.Info.DirectoryPath & "\" & "zfs30909.mdb"
            Dim strnewdbspec As String 'New Database file name
            strnewdbspec = My.Application.Info.DirectoryPath & "\" & "yfs30909.mdb"

            Dim jrengine As JRO.JetEngine
            jrengine = New JRO.JetEngineClass
            ' A failure while closing is ignored, so the compaction still goes ahead.
            Try
                If Db_Open_Plag = True Then
                    DbClose()
                End If
            Catch ex As Exception

            End Try
            ' Compaction works on a copy, so the original file stays untouched unless compaction
            ' succeeds; an exception before the copy-back leaves it as it was.
            File.Copy(strFileName1, strFileName2, True)
            ' A compacted file left by an earlier failed run would block compaction.
            File.Delete(strnewdbspec)
            With jrengine
                ' Engine Type=5 writes the compacted file in Jet 4.0 format.
                .CompactDatabase("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strFileName2 & ";Jet OLEDB:Database Password=<DB_PASSWORD>", "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strnewdbspec & ";Jet OLEDB:Engine Type=5;Jet OLEDB:Database Password=<DB_PASSWORD>")
            End With
            ' The compacted file replaces the original only after CompactDatabase has returned
            ' without an exception.
            File.Copy(strnewdbspec, strFileName1, True)
            File.Delete(strFileName2)
            File.Delete(strnewdbspec)
            If Db_Open_Plag = False Then
                DbOpen()
            End If
        Catch ex As Exception
            ' After reporting the error, the same reopen check runs, so the application can still
            ' reach the database after a failed compaction.
            MsgBox("Error: " & ex.Source & ": " & ex.Message, , "Compact and Repair")
            If Db_Open_Plag = False Then
                DbOpen()
            End If
        End Try
    End Sub

    Private Sub rbtn전체조회_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtn전체조회.CheckedChanged
        GrdRecycle조회()
    End Sub
    Private Sub GrdRecycle_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdRecycle.CellContentClick
    End Sub
    Private Sub frmRecycle_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        If iM폼완전실행이후 = False Then Exit Sub
        grd칼럼조정()
    End Sub

End Class
