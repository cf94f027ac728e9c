' Restores, saves and lays out the address-book screen. GrdJuso칼럼넓이와보이기 reads two rows from
' T_Columnwv and applies their visibility and width values to grid columns 1–25. The
' ColumnDisplayIndexChanged handler writes the grid's current column order back to T_JusoOption as
' one string. Both do nothing until iM폼완전실행이후 is True, and the saver also skips while iMJuso칼럼순서조정
' is set, so order changes made while loading are not written straight back. The Resize handler
' divides the form width between GrdJuso and TCtrlJuso according to two extend checkboxes, then
' places the tab's inner controls from the tab's new width.
Partial Public Class frmJusoMain
    Inherits System.Windows.Forms.Form

	'주소록의 칼렴넓이와 보여주는지 입력정보를 변경한다.
	Public Sub GrdJuso칼럼넓이와보이기()

		If iM폼완전실행이후 = False Then Exit Sub
		'로드된 후 실행해야 함
		Dim rsRs As OleDb.OleDbDataReader = Nothing
		Try
			' Opens the shared connection only when Db_Open_Plag reports it closed, so repeated
			' calls reuse an open one.
			If Db_Open_Plag = False Then
				DbOpen()
			End If

			' If a row is missing, its half of the columns keeps its current settings.
			rsRs = db.ExecuteReader("Select * from T_Columnwv where f_name = '주소록1' or f_name = '주소록2'")

			With GrdJuso

				' Each returned row is applied in turn, so if a name appears twice the later row's
				' values are the ones left on the grid.
				While rsRs.Read
					' The 주소록1 row maps fields f_col1..f_col13 to columns 1..13. A column is
					' visible only when its trimmed v field is exactly "1", so "0", a blank or any
					' other text hides it. Widths go through Val, which reads only the leading
					' number, so "120" gives 120 and text with no leading digits gives 0.
					If rsRs("f_name") = "주소록1" Then
						'보이는 항목 0은 colidx
						.Columns(1).Visible = IIf(Trim(rsRs("f_col1v")) = "1", True, False)
						.Columns(2).Visible = IIf(Trim(rsRs("f_col2v")) = "1", True, False)
						.Columns(3).Visible = IIf(Trim(rsRs("f_col3v")) = "1", True, False)
						.Columns(4).Visible = IIf(Trim(rsRs("f_col4v")) = "1", True, False)
						.Columns(5).Visible = IIf(Trim(rsRs("f_col5v")) = "1", True, False)
						.Columns(6).Visible = IIf(Trim(rsRs("f_col6v")) = "1", True, False)
						.Columns(7).Visible = IIf(Trim(rsRs("f_col7v")) = "1", True, False)
						.Columns(8).Visible = IIf(Trim(rsRs("f_col8v")) = "1", True, False)
						.Columns(9).Visible = IIf(Trim(rsRs("f_col9v")) = "1", True, False)
						.Columns(10).Visible = IIf(Trim(rsRs("f_col10v")) = "1", True, False)
						.Columns(11).Visible = IIf(Trim(rsRs("f_col11v")) = "1", True, False)
						.Columns(12).Visible = IIf(Trim(rsRs("f_col12v")) = "1", True, False)
						.Columns(13).Visible = IIf(Trim(rsRs("f_col13v")) = "1", True, False)

						'넓이 0은 colidx
						.Columns(1).Width = Val(rsRs("f_col1w"))
						.Columns(2).Width = Val(rsRs("f_col2w"))
						.Columns(3).Width = Val(rsRs("f_col3w"))
						.Columns(4).Width = Val(rsRs("f_col4w"))
						.Columns(5).Width = Val(rsRs("f_col5w"))
						.Columns(6).Width = Val(rsRs("f_col6w"))
						.Columns(7).Width = Val(rsRs("f_col7w"))
						.Columns(8).Width = Val(rsRs("f_col8w"))
						.Columns(9).Width = Val(rsRs("f_col9w"))
						.Columns(10).Width = Val(rsRs("f_col10w"))
						.Columns(11).Width = Val(rsRs("f_col11w"))
						.Columns(12).Width = Val(rsRs("f_col12w"))
						.Columns(13).Width = Val(rsRs("f_col13w"))
					ElseIf rsRs("f_name") = "주소록2" Then
						' The 주소록2 row reuses the same field names shifted by 13: f_col1 sets
						' column 14 and f_col12 sets column 25. f_col13 is not read for this row.
						.Columns(14).Visible = IIf(Trim(rsRs("f_col1v")) = "1", True, False)
						.Columns(15).Visible = IIf(Trim(rsRs("f_col2v")) = "1", True, False)
						.Columns(16).Visible = IIf(Trim(rsRs("f_col3v")) = "1", True, False)
						.Columns(17).Visible = IIf(Trim(rsRs("f_col4v")) = "1", True, False)
						.Columns(18).Visible = IIf(Trim(rsRs("f_col5v")) = "1", True, False)
						.Columns(19).Visible = IIf(Trim(rsRs("f_col6v")) = "1", True, False)
						.Columns(20).Visible = IIf(Trim(rsRs("f_col7v")) = "1", True, False)
						.Columns(21).Visible = IIf(Trim(rsRs("f_col8v")) = "1", True, False)
						.Columns(22).Visible = IIf(Trim(rsRs("f_col9v")) = "1", True, False)
						.Columns(23).Visible = IIf(Trim(rsRs("f_col10v")) = "1", True, False)
						.Columns(24).Visible = IIf(Trim(rsRs("f_col11v")) = "1", True, False)
						.Columns(25).Visible = IIf(Trim(rsRs("f_col12v")) = "1", True, False)

						'넓이 0은 colidx
						.Columns(14).Width = Val(rsRs("f_col1w"))
						.Columns(15).Width = Val(rsRs("f_col2w"))
						.Columns(16).Width = Val(rsRs("f_col3w"))
						.Columns(17).Width = Val(rsRs("f_col4w"))
						.Columns(18).Width = Val(rsRs("f_col5w"))
						.Columns(19).Width = Val(rsRs("f_col6w"))
						.Columns(20).Width = Val(rsRs("f_col7w"))
						.Columns(21).Width = Val(rsRs("f_col8w"))
						.Columns(22).Width = Val(rsRs("f_col9w"))
						.Columns(23).Width = Val(rsRs("f_col10w"))
						.Columns(24).Width = Val(rsRs("f_col11w"))
						.Columns(25).Width = Val(rsRs("f_col12w"))

					End If
				End While
			End With
			' On success the reader is closed here. On failure the Catch closes it if it is still
			' open.
			rsRs.Close()

		Catch ex As Exception
			' Errors whose Err.Number is 5 are dropped silently. Every other error is shown in a
			' message box titled with the form caption.
			If Err.Number <> 5 Then
				MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
			End If
			If rsRs IsNot Nothing AndAlso Not rsRs.IsClosed Then rsRs.Close()
		End Try
	End Sub

	Private Sub frmJusoMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
		' Right-extend hides the detail tab, date label and button panel and gives the grid the
		' whole width minus a 27-pixel margin. For example, a 1000-wide form gives a 973-wide
		' grid.
		If chkRightExtend.Checked Then
			TCtrlJuso.Visible = False
			Lbl입력일.Visible = False
			pnl버튼.Visible = False
			GrdJuso.Width = Me.Width - 27
		Else
			TCtrlJuso.Visible = True
			Lbl입력일.Visible = True
			pnl버튼.Visible = True
			GrdJuso.Width = Me.Width - TCtrlJuso.Width - 27
		End If

		' This is checked after right-extend, so when both boxes are checked, left-extend wins and
		' shows the tab again. The grid is pinned to 296, so a 1000-wide form gives a 1000-296-27
		' = 677-wide tab.
		If chkLeftExtend.Checked Then
			GrdJuso.Width = 296

			TCtrlJuso.Visible = True
			Lbl입력일.Visible = True
			pnl버튼.Visible = True
			TCtrlJuso.Width = Me.Width - GrdJuso.Width - 27

		Else
			' With neither box checked, the tab is reset to 480 and the grid takes the rest
			' (1000-480-27 = 493). With only right-extend checked, the hidden tab keeps its last
			' width, which still drives the placement below.
			If chkRightExtend.Checked = False Then
				TCtrlJuso.Width = 480
				GrdJuso.Width = Me.Width - TCtrlJuso.Width - 27
			End If
		End If

		' The tab sits 13 pixels from the form's right edge. The label and button panel are
		' aligned to the tab's right edge, not the form's.
		TCtrlJuso.Left = Me.Width - TCtrlJuso.Width - 13
		Lbl입력일.Left = TCtrlJuso.Left + TCtrlJuso.Width - Lbl입력일.Width - 2
		pnl버튼.Left = TCtrlJuso.Left + TCtrlJuso.Width - pnl버튼.Width - 5

		' 사진 크기조정
		PBSajin.Left = TCtrlJuso.Width - PBSajin.Width - 15
		' From here on, positions are computed from TCtrlJuso.Width rather than Me.Width, so the
		' photo, buttons and text boxes follow the tab's new width.
		btn사진추가.Left = TCtrlJuso.Width - PBSajin.Width - 35
		btn사진삭제.Left = TCtrlJuso.Width - PBSajin.Width - 35
		Lbl사진없음.Left = PBSajin.Left + 2

		btn그룹명관리.Left = PBSajin.Left - btn그룹명관리.Width - 35
		cmb그룹.Width = TCtrlJuso.Width - PBSajin.Width - 160

		txt성명.Width = TCtrlJuso.Width - PBSajin.Width - 127
		txt직책.Width = TCtrlJuso.Width - PBSajin.Width - 127
		txt회사명.Width = TCtrlJuso.Width - PBSajin.Width - 127
		txt부서.Width = TCtrlJuso.Width - PBSajin.Width - 127

		' Single-line fields keep their Left and stretch to 15 pixels short of the tab's right
		' edge.
		txt자택전화.Width = TCtrlJuso.Width - txt자택전화.Left - 15
		txt팩스.Width = TCtrlJuso.Width - txt팩스.Left - 15

		btn인터넷이동.Left = TCtrlJuso.Width - btn인터넷이동.Width - 15
		' The homepage box stops 2 pixels before its button, which was placed 15 pixels from the
		' edge just above. The e-mail box and its button below follow the same pattern.
		txt홈페이지.Width = TCtrlJuso.Width - txt홈페이지.Left - btn인터넷이동.Width - 17

		btnMail.Left = TCtrlJuso.Width - btnMail.Width - 15
		txt이메일.Width = TCtrlJuso.Width - txt이메일.Left - btnMail.Width - 17

		'주소1&2
		txt자택주소1.Width = TCtrlJuso.Width - txt자택주소1.Left - 15
		txt자택주소2.Width = TCtrlJuso.Width - txt자택주소2.Left - 15
		txt회사주소1.Width = TCtrlJuso.Width - txt회사주소1.Left - 15
		txt회사주소2.Width = TCtrlJuso.Width - txt회사주소2.Left - 15

		'사용자정보1,3,5
		txt사용자1.Width = TCtrlJuso.Width - txt사용자1.Left - 15
		txt사용자3.Width = TCtrlJuso.Width - txt사용자3.Left - 15
		txt사용자5.Width = TCtrlJuso.Width - txt사용자5.Left - 15

		' 메모
		txt메모2.Width = TCtrlJuso.Width - txt메모2.Left - 15
		txt메모.Width = TCtrlJuso.Width - txt메모.Left - 15

		'반복,그룹 설정탭
		btn날짜.Left = TCtrlJuso.Width - btn날짜.Width - 15

		grdiLjung.Width = TCtrlJuso.Width - grdiLjung.Left - 15

		chk반복일정하나만.Left = TCtrlJuso.Width - chk반복일정하나만.Width - 15
		' This is placed from chk반복일정하나만's width so it sits to the left of that checkbox with a
		' 20-pixel gap.
		chk일정내용한줄표시.Left = TCtrlJuso.Width - chk반복일정하나만.Width - chk일정내용한줄표시.Width - 35

		' The grid's height follows the form. The navigation panel sits directly under the grid,
		' and the refresh panel overlaps the navigation panel by 1 pixel.
		GrdJuso.Height = Me.Height - 130
		pnl탐색.Top = GrdJuso.Top + GrdJuso.Height
		pnl새로고침.Top = pnl탐색.Top + pnl탐색.Height - 1

		TCtrlJuso.Height = Me.Height - 104
		txt메모2.Height = TCtrlJuso.Height - txt메모2.Top - 30
		' The button panel is attached to the tab's bottom edge, so it moves whenever the tab
		' height changes.
		pnl버튼.Top = TCtrlJuso.Top + TCtrlJuso.Height + 0

		txt메모.Height = TCtrlJuso.Height - txt메모.Top - 35

		' grdiLjung's height is taken from the form height, not the tab height.
		grdiLjung.Height = Me.Height - 165


	End Sub

	Private Sub GrdJuso_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles GrdJuso.CellMouseDown


	End Sub

	Private Sub GrdJuso_ColumnDisplayIndexChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles GrdJuso.ColumnDisplayIndexChanged

		Try

			If iM폼완전실행이후 = False Then Exit Sub '로드된 후 실행해야 함
			If iMJuso칼럼순서조정 = True Then Exit Sub '칼럼순서조정(값 로드시 발생되는 칼럼순서 바뀜 이벤트)이면 다시 업데이트 하지 않는다.

			If Db_Open_Plag = False Then
				DbOpen()
			End If

			Dim ii As Integer
			Dim strSql As String
			Dim strDis컬럼순서와넓이 As String

			With GrdJuso
				' Builds one two-digit DisplayIndex per column 0..25, in column order, then
				' appends the fixed values 26..33. The result is 34 pairs, 68 characters. For
				' example, column 0 shown first and column 1 shown fourth begins "0003".
				strDis컬럼순서와넓이 = Format(.Columns(0).DisplayIndex, "00")
				strDis컬럼순서와넓이 = strDis컬럼순서와넓이 & Format(.Columns(1).DisplayIndex, "00")
				strDis컬럼순서와넓이 = strDis컬럼순서와넓이 & Format(.Columns(2).DisplayIndex, "00")
				strDis컬럼순서와넓이 = strDis컬럼순서와넓이 & Format(.Columns(3).DisplayIndex, "00")
				strDis컬럼순서와넓이 = strDis컬럼순서와넓이 & Format(.Columns(4).DisplayIndex, "00")
				strDis컬럼순서와넓이 = strDis컬럼순서와넓이 & Format(.Columns(5).DisplayIndex, "00")
				strDis컬럼순서와넓이 = strDis컬럼순서와넓이 & Format(.Columns(6).DisplayIndex, "00")
				strDis컬럼순서와넓이 = strDis컬럼순서와넓이 & Format(.Columns(7).DisplayIndex, "00")
				strDis컬럼순서와넓이 = strDis컬럼순서와넓이 & Format(.Columns(8).DisplayIndex, "00")
				strDis컬럼순서와넓이 = strDis컬럼순서와넓이 & Format(.Columns(9).DisplayIndex, "00")
				strDis컬럼순서와넓이 = strDis컬럼순서와넓이 & Format(.Columns(10).DisplayIndex, "00")
				strDis컬럼순서와넓이 = strDis컬럼순서와넓이 & Format(.Columns(11).DisplayIndex, "00")
				strDis컬럼순서와넓이 = strDis컬럼순서와넓이 & Format(.Columns(12).DisplayIndex, "00")
				strDis컬럼순서와넓이 = strDis컬럼순서와넓이 & Format(.Columns(13).DisplayIndex, "00")
				strDis컬럼순서와넓이 = strDis컬럼순서와넓이 & Format(.Columns(14).DisplayIndex, "00")
				strDis컬럼순서와넓이 = strDis컬럼순서와넓이 & Format(.Columns(15).DisplayIndex, "00")
				strDis컬럼순서와넓이 = strDis컬럼순서와넓이 & Format(.Columns(16).DisplayIndex, "00")
				strDis컬럼순서와넓이 = strDis컬럼순서와넓이 & Format(.Columns(17).DisplayIndex, "00")
				strDis컬럼순서와넓이 = strDis컬럼순서와넓이 & Format(.Columns(18).DisplayIndex, "00")
				strDis컬럼순서와넓이 = strDis컬럼순서와넓이 & Format(.Columns(19).DisplayIndex, "00")
				strDis컬럼순서와넓이 = strDis컬럼순서와넓이 & Format(.Columns(20).DisplayIndex, "00")
				strDis컬럼순서와넓이 = strDis컬럼순서와넓이 & Format(.Columns(21).DisplayIndex, "00")
				strDis컬럼순서와넓이 = strDis컬럼순서와넓이 & Format(.Columns(22).DisplayIndex, "00")
				strDis컬럼순서와넓이 = strDis컬럼순서와넓이 & Format(.Columns(23).DisplayIndex, "00")
				strDis컬럼순서와넓이 = strDis컬럼순서와넓이 & Format(.Columns(24).DisplayIndex, "00")
				strDis컬럼순서와넓이 = strDis컬럼순서와넓이 & Format(.Columns(25).DisplayIndex, "00")
				strDis컬럼순서와넓이 = strDis컬럼순서와넓이 & "2627282930313233"

			End With
			' The UPDATE has no WHERE clause, so it writes the order string into every row of
			' T_JusoOption. The string holds only digits.
			strSql = "Update T_JusoOption set f_주소란표시순서 = '" & strDis컬럼순서와넓이 & "'"
			ii = db.ExecuteNonQuery(strSql)

		Catch ex As Exception
			MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
		End Try

	End Sub

	Private Sub GrdJuso_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdJuso.CellContentClick
		Try

			' Clicks on the header row (RowIndex -1) are ignored.
			If e.RowIndex = -1 Then Exit Sub
			'글씨가 있으면
			If e.ColumnIndex = 10 Then
				' Only column 10 reacts to a click. A non-blank value is passed to
				' Process_Start_Link.
				If Trim(GrdJuso.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) <> "" Then Process_Start_Link(GrdJuso.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
			End If

			' The cursor is reset to Arrow after any click on a data cell, whichever column it was
			' in.
			GrdJuso.Cursor = Cursors.Arrow

		Catch ex As Exception
			MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
		End Try

	End Sub

End Class
