' Collects search criteria in a dialog and applies them to the grid on frmJusoMain. On load, the
' group combo is filled from T_Categori, and two checkboxes each enable a pair of date pickers. On
' find, each checked date range is validated and Find양력일자검색 runs, followed by Find음력일자검색 when
' either range is checked. The grid is then sorted by its first visible column in display order
' and refreshed through Grd검색후본문조회, and the dialog closes. Errors on that path show in a message
' box and leave the dialog open.
Imports System.Data.OleDb
Imports System.ComponentModel
Partial Public Class frmJusoFind
    Inherits System.Windows.Forms.Form

    Public Sub cmb그룹조회()
        'USE THE READER TO FILL A LISTBOX (OR A TABLE)
        If Db_Open_Plag = False Then
            DbOpen()
        End If

        Dim DR As OleDb.OleDbDataReader
        DR = db.ExecuteReader("Select * from T_Categori where f_소속 = '주소록' order by f_이름")
        'Load Result into a combobox
        Me.cmb그룹.Items.Clear()
        ' The fixed entry is added before the database rows, so index 0 always refers to it and
        ' never to a category.
        Me.cmb그룹.Items.Add("그룹전체")
        Do While DR.Read
            Me.cmb그룹.Items.Add(DR.Item("f_이름"))
        Loop
        'CLOSE THE DATA READER
        DR.Close()
        Me.cmb그룹.SelectedIndex = 0
        Me.cmb그룹.Tag = "j0"

    End Sub
    Private Sub frmJusoFind_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The form is disposed on every close, so a fresh instance is needed to show the dialog
        ' again.
        Me.Dispose()
    End Sub

    Private Sub frmJusoFind_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combo is filled before frm이름색깔로드 runs.
        cmb그룹조회()
        frm이름색깔로드()
    End Sub

    Private Sub chk생일_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk생일.CheckedChanged
        ' The pickers stay disabled while unchecked, and btnFind_Click ignores their range in that
        ' case.
        If Me.chk생일.Checked Then
            Me.dtp생일1.Enabled = True
            Me.dtp생일2.Enabled = True
        Else
            Me.dtp생일1.Enabled = False
            Me.dtp생일2.Enabled = False
        End If
    End Sub

    Private Sub chk기념일_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk기념일.CheckedChanged
        If Me.chk기념일.Checked Then
            Me.dtp기념일1.Enabled = True
            Me.dtp기념일2.Enabled = True
        Else
            Me.dtp기념일1.Enabled = False
            Me.dtp기념일2.Enabled = False
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        Try
            ' Only the date parts are compared, so a range whose start and end fall on the same
            ' day passes.
            If Me.chk생일.Checked And DateTime.Compare(Me.dtp생일1.Value.Date, Me.dtp생일2.Value.Date) > 0 Then
                MsgBox(Me.Lbl생일.Text & "의 일자 시작이 끝보다 클 수 없습니다.")
                Exit Sub
            End If

            If Me.chk기념일.Checked And DateTime.Compare(Me.dtp기념일1.Value.Date, Me.dtp기념일2.Value.Date) > 0 Then
                MsgBox(Me.Lbl기념일.Text & "의 일자 시작이 끝보다 클 수 없습니다.")
                Exit Sub
            End If

            Find양력일자검색()

            If Me.chk생일.Checked Or Me.chk기념일.Checked Then
                Find음력일자검색()
            End If

            Try
                Dim j, CurCol, TargetCol, SortColIdx As Short
                ' Finds the first visible column in display order. TargetCol is the display position
                ' sought, starting at 0. Each hidden match moves it on by one. If nothing matches,
                ' SortColIdx stays 0 and column 0 is used. Indexes 0 to 27 assume the grid has at
                ' least 28 columns.
                For j = 0 To 27
                    CurCol = frmJusoMain.GrdJuso.Columns(j).DisplayIndex
                    If CurCol = TargetCol Then
                        If frmJusoMain.GrdJuso.Columns(j).Visible = True Then
                            SortColIdx = j
                            Exit For
                        Else
                            TargetCol = TargetCol + 1
                            ' The Next statement raises j from -1 to 0, so the scan restarts from
                            ' column 0 for the new target.
                            j = -1
                        End If
                    End If
                Next j

                Dim SortColumn As DataGridViewColumn = frmJusoMain.GrdJuso.Columns(SortColIdx)
                ' Any failure here is swallowed, so the grid refresh and the close still run.
                frmJusoMain.GrdJuso.Sort(SortColumn, ListSortDirection.Ascending)
                SortColumn.HeaderCell.SortGlyphDirection = SortOrder.Ascending
            Catch ex As Exception

            End Try

            frmJusoMain.Grd검색후본문조회()

            Me.Close()
        Catch ex As Exception
            ' SQL이 실패하면
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

End Class
