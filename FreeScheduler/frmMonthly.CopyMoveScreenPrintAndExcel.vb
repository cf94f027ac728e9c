' Context-menu handlers for the monthly view that act on the grid held in SelectedGrid or on every
' day grid in MytableLayoutPanel. The copy handler passes one selected entry's id to SUB일정to일정,
' while the move-and-copy handler fills the form field strMoveidArr before frmMove opens as a
' dialog. Screen printing only switches on a timer on frmMain, which does the printing later. The
' Excel export copies a template over a report workbook, opens it through late-bound COM and uses
' Xl위치할당 to place each grid's text by the grid's Tag.
Imports Microsoft.Office.Interop
Partial Public Class frmMonthly
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Tags "00" to "41" map onto a 7-column by 6-week layout: row = 3 + 2 × (n \ 7) and col = 1 +
	''' 2 × (n mod 7), so "09" gives row 5, col 5. Any other tag leaves irow and icol as the caller
	''' passed them.
	''' </summary>
	Private Function Xl위치할당(ByVal itag As String, ByRef irow As Short, ByRef icol As Short) As Short
		Select Case itag
			Case "00"
				irow = 3
				icol = 1
			Case "01"
				irow = 3
				icol = 3
			Case "02"
				irow = 3
				icol = 5
			Case "03"
				irow = 3
				icol = 7
			Case "04"
				irow = 3
				icol = 9
			Case "05"
				irow = 3
				icol = 11
			Case "06"
				irow = 3
				icol = 13
			Case "07"
				irow = 5
				icol = 1
			Case "08"
				irow = 5
				icol = 3
			Case "09"
				irow = 5
				icol = 5
			Case "10"
				irow = 5
				icol = 7
			Case "11"
				irow = 5
				icol = 9
			Case "12"
				irow = 5
				icol = 11
			Case "13"
				irow = 5
				icol = 13
			Case "14"
				irow = 7
				icol = 1
			Case "15"
				irow = 7
				icol = 3
			Case "16"
				irow = 7
				icol = 5
			Case "17"
				irow = 7
				icol = 7
			Case "18"
				irow = 7
				icol = 9
			Case "19"
				irow = 7
				icol = 11
			Case "20"
				irow = 7
				icol = 13
			Case "21"
				irow = 9
				icol = 1
			Case "22"
				irow = 9
				icol = 3
			Case "23"
				irow = 9
				icol = 5
			Case "24"
				irow = 9
				icol = 7
			Case "25"
				irow = 9
				icol = 9
			Case "26"
				irow = 9
				icol = 11
			Case "27"
				irow = 9
				icol = 13
			Case "28"
				irow = 11
				icol = 1
			Case "29"
				irow = 11
				icol = 3
			Case "30"
				irow = 11
				icol = 5
			Case "31"
				irow = 11
				icol = 7
			Case "32"
				irow = 11
				icol = 9
			Case "33"
				irow = 11
				icol = 11
			Case "34"
				irow = 11
				icol = 13
			Case "35"
				irow = 13
				icol = 1
			Case "36"
				irow = 13
				icol = 3
			Case "37"
				irow = 13
				icol = 5
			Case "38"
				irow = 13
				icol = 7
			Case "39"
				irow = 13
				icol = 9
			Case "40"
				irow = 13
				icol = 11
			Case "41"
				irow = 13
				icol = 13
		End Select
	End Function

	Private Sub Mnu일정복사_Click(ByVal sender As Object, _
								 ByVal e As System.EventArgs) Handles Mnu일정복사.Click

		' Stops when the grid is empty or has no selected row.
		If SelectedGrid.Rows.Count.ToString = 0 Then
			Exit Sub
		End If

		'Row Index Null Check
		If SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then
			Exit Sub
		End If

		'정기일정이동제한
		If Strings.Left(Trim(SelectedGrid.Item(2, SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value), 2) <> "02" Then
			Exit Sub
		End If

		Dim sPid As String
		' Column 0 of the first selected row is prefixed with "aa1" and passed with the grid to
		' SUB일정to일정.
		sPid = Trim(SelectedGrid.Item(0, SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value)

		SUB일정to일정("aa1" & sPid, SelectedGrid)

	End Sub

	Private Sub Mnu일정이동및복사_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mnu일정이동및복사.Click

		Try
			If SelectedGrid.Rows.Count.ToString = 0 Then
				Exit Sub
			End If

			'Row Index Null Check
			If SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected) = -1 Then
				Exit Sub
			End If

			Dim li_cnt As Integer
			Dim i, icnt As Short
			Dim iLower, iUpper As Int16

			li_cnt = SelectedGrid.Rows.GetRowCount(DataGridViewElementStates.Selected)

			iLower = SelectedGrid.Rows.GetFirstRow(DataGridViewElementStates.Selected)
			iUpper = SelectedGrid.Rows.GetLastRow(DataGridViewElementStates.Selected)

			' Has one row per selected grid row and three slots per row, though only slots 0 and 1
			' (grid columns 0 and 1) are filled here.
			ReDim strMoveidArr(li_cnt - 1, 2)

			icnt = 0
			Dim rowidx As Int16
			rowidx = -1
			' The loop only counts. Starting rowidx at -1 makes GetNextRow return the first
			' selected row and then each later one, so gaps in the selection are skipped.
			For i = iLower To iLower + li_cnt - 1
				If icnt = -1 Then
					Exit For
				End If
				rowidx = SelectedGrid.Rows.GetNextRow(rowidx, DataGridViewElementStates.Selected)
				strMoveidArr(icnt, 0) = SelectedGrid.Item(0, rowidx).Value
				strMoveidArr(icnt, 1) = SelectedGrid.Item(1, rowidx).Value
				icnt = icnt + 1
			Next

			' frmMove gets the month date and the count, and the ids come through strMoveidArr.
			frmMove.ShowDialog(Me, DtpMdate.Value, li_cnt)

		Catch ex As Exception
			MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
		End Try

	End Sub

	Private Sub MnuScreenPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MnuScreenPrint.Click

		Dim MsgStr As String
		Dim intMessage As MsgBoxResult

		MsgStr = "현재 보이는 화면을 인쇄하시겠습니까?"

		intMessage = MsgBox(MsgStr, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "인쇄")
		' Only No cancels, since any other answer enables the print timer.
		If intMessage = vbNo Then
			Exit Sub
		End If

		'인쇄타이머 가동개시
		frmMain.Tmr화면인쇄.Enabled = True

	End Sub

	Private Sub MnuExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuExcel.Click

		Try

			Dim Copysrc, Copydest As String

			' The .rpt file is copied as the workbook template.
			Copysrc = My.Application.Info.DirectoryPath & "\rptmonthxls.rpt"
			Copydest = My.Application.Info.DirectoryPath & "\report\월간보기.xls"

			Try
				' Each export overwrites the last one. If the copy fails, the message is shown and
				' the export stops, so the earlier sheet is not reused.
				System.IO.File.Copy(Copysrc, Copydest, True)
			Catch ex As Exception
				MsgBox(ex.ToString)
				Exit Sub
			End Try

			Dim xlapp, xlWb, xlColl, xlSh, xlSheets As Object

			Try

				xlapp = CreateObject("excel.application", "")

				xlColl = xlapp.Workbooks

				xlWb = xlColl

				xlWb = xlColl.open(Copydest)
				xlSheets = xlWb.Worksheets

				xlSh = xlSheets.Item(1)

				' Excel stays hidden while the cells are filled and is shown only after every grid
				' has been written.
				xlapp.Visible = False

				Dim xlRow, xlCol As Int16
				Dim iRow, iFlag As Integer
				iRow = 1
				iFlag = 0
				' A1 gets the year and month from DtpMdate with Korean suffixes.
				xlSh.Cells(1, 1) = DtpMdate.Value.Year & "년 " & DtpMdate.Value.Month & "월"

				Dim c As Control
				Dim dg As DataGridView
				Dim i As Integer

				For Each c In MytableLayoutPanel.Controls

					If TypeOf c Is DataGridView Then

						dg = CType(c, DataGridView)

						Call Xl위치할당(dg.Tag, xlRow, xlCol)


						For i = 0 To dg.RowCount - 1
							If i = 0 Then
								' Characters 7–8 of column 5 in the grid's first row go into the
								' top-left cell of that day's block.
								xlSh.Cells(xlRow, xlCol) = Mid(dg.Item(5, i).Value, 7, 2)

								'기념일 표시
								If Strings.Right(Trim(dg.Item(1, i).Value), 1) = ")" Then
									' The last seven characters of column 1 go into the cell to
									' the right.
									xlSh.Cells(xlRow, xlCol + 1) = Strings.Right(Trim(dg.Item(1, i).Value), 7)
								End If

							Else
								' From row 1 onward, entries share the cell below. Each one is
								' prefixed with ▶ and has its carriage returns removed, and
								' entries are joined by Chr(10), so a cell holds one line per
								' entry.
								If i = 1 Then
									xlSh.Cells(xlRow + 1, xlCol) = "▶" & Replace(dg.Item(1, i).Value, vbCr, "")
								Else
									xlSh.Cells(xlRow + 1, xlCol) = xlSh.Cells(xlRow + 1, xlCol).value & Chr(10) & "▶" & Replace(dg.Item(1, i).Value, vbCr, "")
								End If
							End If
						Next i
					End If
				Next

				xlapp.Visible = True

			Catch ex As Exception
				MsgBox(ex.ToString)
				If xlapp IsNot Nothing Then
					' With DisplayAlerts off, Quit closes the unsaved workbook without a save
					' prompt.
					xlapp.DisplayAlerts = False
					xlapp.Quit()
				End If
			End Try


		Catch ex As Exception
			MsgBox(ex.ToString, MsgBoxStyle.OkOnly, Nothing)
		End Try
	End Sub

End Class
