' Reads the layout settings table T_JusoName and applies them to this form's draggable field
' labels, combo boxes and "short" checkboxes. frm이동위치로드 reads every row and branches on the f_구분
' tag: "이름" rows set label captions, "위치" rows go through sub위치조정 once per field to place a label
' and sync its combo, and "길이" rows set checkbox state and width. Both methods rely on form-level
' state: the connection flag Db_Open_Plag and db, the slot coordinates T_1 to T_17, L_1 and L_2,
' and the widths W_1 and W_2. Each position combo must hold at least 30 items, because sub위치조정
' selects indexes up to 29.
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text


Partial Public Class frmJusoname
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Rows are applied in the order the reader returns them, so if several rows share a tag, the
	''' last one's values are what stay on screen. The Try has no Catch, so a failing row stops the
	''' load and the exception reaches the caller once the reader is closed.
	''' </summary>
	Private Sub frm이동위치로드()

		' The connection is opened only when the flag says it is closed, so repeated loads reuse
		' an open connection.
		If Not Db_Open_Plag Then DbOpen()

		Dim wSQL As String = ""
		' Every row returns the same columns, and what a column means depends on f_구분: a caption,
		' a position code, or a "0"/other length flag.
		wSQL = "Select f_구분,f_그룹,f_성명,f_직책,f_회사명,f_부서,"
		wSQL = wSQL & "f_회사전화,f_자택전화,f_휴대폰,f_팩스,f_홈페이지,f_이메일,"
		wSQL = wSQL & "f_생일,f_기념일,f_회사우편,f_회사주소,f_자택우편,f_자택주소,"
		wSQL = wSQL & "f_라벨인쇄,f_사용자1,f_사용자2,f_사용자3,f_사용자4,f_사용자5,f_사용자6,"
		wSQL = wSQL & "f_메모,f_테두리옵션 from T_JusoName"

		Dim rs As OleDb.OleDbDataReader = db.ExecuteReader(wSQL)

		Try
			Dim a As String = ""
			Dim iMPos As String
			Do While rs.Read

				If rs("f_구분") = "이름" Then
					Lbl이동그룹.Text = rs("f_그룹")
					Lbl이동성명.Text = rs("f_성명")
					Lbl이동직책.Text = rs("f_직책")
					Lbl이동회사명.Text = rs("f_회사명")
					Lbl이동부서.Text = rs("f_부서")
					Lbl이동회사전화.Text = rs("f_회사전화")
					Lbl이동자택전화.Text = rs("f_자택전화")
					Lbl이동휴대폰.Text = rs("f_휴대폰")
					Lbl이동팩스.Text = rs("f_팩스")
					Lbl이동홈페이지.Text = rs("f_홈페이지")
					Lbl이동이메일.Text = rs("f_이메일")
					Lbl이동생일.Text = rs("f_생일")
					Lbl이동기념일.Text = rs("f_기념일")
					Lbl이동우편.Text = rs("f_회사우편")
					' Both address labels take the company address as their caption, with "1" and
					' "2" appended to tell the two lines apart.
					Lbl이동주소a.Text = rs("f_회사주소") & "1"
					Lbl이동주소b.Text = rs("f_회사주소") & "2"
					Lbl이동라벨인쇄.Text = rs("f_라벨인쇄")
					Lbl이동사용자1.Text = rs("f_사용자1")
					Lbl이동사용자2.Text = rs("f_사용자2")
					Lbl이동사용자3.Text = rs("f_사용자3")
					Lbl이동사용자4.Text = rs("f_사용자4")
					Lbl이동사용자5.Text = rs("f_사용자5")
					Lbl이동사용자6.Text = rs("f_사용자6")

					' The second label set mirrors the first with the same captions. It has a
					' single address label, which gets the "1" caption, and none of these labels
					' are repositioned below.
					lbl이동그룹2.Text = rs("f_그룹")
					lbl이동성명2.Text = rs("f_성명")
					lbl이동직책2.Text = rs("f_직책")
					lbl이동회사명2.Text = rs("f_회사명")
					lbl이동부서2.Text = rs("f_부서")
					lbl이동회사전화2.Text = rs("f_회사전화")
					lbl이동자택전화2.Text = rs("f_자택전화")
					lbl이동휴대폰2.Text = rs("f_휴대폰")
					lbl이동팩스2.Text = rs("f_팩스")
					lbl이동홈페이지2.Text = rs("f_홈페이지")
					lbl이동이메일2.Text = rs("f_이메일")
					lbl이동생일2.Text = rs("f_생일")
					lbl이동기념일2.Text = rs("f_기념일")
					lbl이동우편2.Text = rs("f_회사우편")
					lbl이동주소2.Text = rs("f_회사주소") & "1"
					lbl이동라벨인쇄2.Text = rs("f_라벨인쇄")
					lbl이동사용자12.Text = rs("f_사용자1")
					lbl이동사용자22.Text = rs("f_사용자2")
					lbl이동사용자32.Text = rs("f_사용자3")
					lbl이동사용자42.Text = rs("f_사용자4")
					lbl이동사용자52.Text = rs("f_사용자5")
					lbl이동사용자62.Text = rs("f_사용자6")

				ElseIf rs("f_구분") = "위치" Then


					' Each call passes the stored position code, such as "숨김" or "9-2", and
					' sub위치조정 turns it into coordinates and a combo index.
					sub위치조정(Lbl이동그룹, Me.cmb그룹, rs("f_그룹"))
					sub위치조정(Lbl이동성명, Me.cmb성명, rs("f_성명"))
					sub위치조정(Lbl이동직책, Me.cmb직책, rs("f_직책"))
					sub위치조정(Lbl이동회사명, Me.cmb회사명, rs("f_회사명"))
					sub위치조정(Lbl이동부서, Me.cmb부서, rs("f_부서"))
					sub위치조정(Lbl이동회사전화, Me.cmb회사전화, rs("f_회사전화"))
					sub위치조정(Lbl이동자택전화, Me.cmb자택전화, rs("f_자택전화"))
					sub위치조정(Lbl이동휴대폰, Me.cmb휴대폰, rs("f_휴대폰"))
					sub위치조정(Lbl이동팩스, Me.cmb팩스, rs("f_팩스"))
					sub위치조정(Lbl이동홈페이지, Me.cmb홈페이지, rs("f_홈페이지"))
					sub위치조정(Lbl이동이메일, Me.cmb이메일, rs("f_이메일"))
					sub위치조정(Lbl이동생일, Me.cmb생일, rs("f_생일"))
					sub위치조정(Lbl이동기념일, Me.cmb기념일, rs("f_기념일"))
					sub위치조정(Lbl이동우편, Me.cmb우편, rs("f_회사우편"))
					sub위치조정(Lbl이동주소a, Me.cmb주소, rs("f_회사주소"))
					' The second address label takes its position from f_자택주소, while its caption
					' above came from f_회사주소.
					sub위치조정(Lbl이동주소b, Me.cmb주소b, rs("f_자택주소"))
					sub위치조정(Lbl이동라벨인쇄, Me.cmb라벨인쇄, rs("f_라벨인쇄"))
					sub위치조정(Lbl이동사용자1, Me.cmb사용자1, rs("f_사용자1"))
					sub위치조정(Lbl이동사용자2, Me.cmb사용자2, rs("f_사용자2"))
					sub위치조정(Lbl이동사용자3, Me.cmb사용자3, rs("f_사용자3"))
					sub위치조정(Lbl이동사용자4, Me.cmb사용자4, rs("f_사용자4"))
					sub위치조정(Lbl이동사용자5, Me.cmb사용자5, rs("f_사용자5"))
					sub위치조정(Lbl이동사용자6, Me.cmb사용자6, rs("f_사용자6"))

				ElseIf rs("f_구분") = "길이" Then

					' Only a trimmed value of exactly "0" marks a field as short, so " 0 " also
					' counts. Any other value, including an empty string, unchecks the box and
					' gives it width W_2. The same rule repeats for every field below.
					If Trim(rs("f_그룹")) = "0" Then
						Me.chk짧게그룹.Checked = True
						Me.chk짧게그룹.Width = W_1
					Else
						Me.chk짧게그룹.Checked = False
						Me.chk짧게그룹.Width = W_2
					End If
					If Trim(rs("f_성명")) = "0" Then
						Me.chk짧게성명.Checked = True
						Me.chk짧게성명.Width = W_1
					Else
						Me.chk짧게성명.Checked = False
						Me.chk짧게성명.Width = W_2
					End If
					If Trim(rs("f_직책")) = "0" Then
						Me.chk짧게직책.Checked = True
						Me.chk짧게직책.Width = W_1
					Else
						Me.chk짧게직책.Checked = False
						Me.chk짧게직책.Width = W_2
					End If
					If Trim(rs("f_회사명")) = "0" Then
						Me.chk짧게회사명.Checked = True
						Me.chk짧게회사명.Width = W_1
					Else
						Me.chk짧게회사명.Checked = False
						Me.chk짧게회사명.Width = W_2
					End If
					If Trim(rs("f_부서")) = "0" Then
						Me.chk짧게부서.Checked = True
						Me.chk짧게부서.Width = W_1
					Else
						Me.chk짧게부서.Checked = False
						Me.chk짧게부서.Width = W_2
					End If
					If Trim(rs("f_회사전화")) = "0" Then
						Me.chk짧게회사전화.Checked = True
						Me.chk짧게회사전화.Width = W_1
					Else
						Me.chk짧게회사전화.Checked = False
						Me.chk짧게회사전화.Width = W_2
					End If
					If Trim(rs("f_자택전화")) = "0" Then
						Me.chk짧게자택전화.Checked = True
						Me.chk짧게자택전화.Width = W_1
					Else
						Me.chk짧게자택전화.Checked = False
						Me.chk짧게자택전화.Width = W_2
					End If
					If Trim(rs("f_휴대폰")) = "0" Then
						Me.chk짧게휴대폰.Checked = True
						Me.chk짧게휴대폰.Width = W_1
					Else
						Me.chk짧게휴대폰.Checked = False
						Me.chk짧게휴대폰.Width = W_2
					End If
					If Trim(rs("f_팩스")) = "0" Then
						Me.chk짧게팩스.Checked = True
						Me.chk짧게팩스.Width = W_1
					Else
						Me.chk짧게팩스.Checked = False
						Me.chk짧게팩스.Width = W_2
					End If
					If Trim(rs("f_홈페이지")) = "0" Then
						Me.chk짧게홈페이지.Checked = True
						Me.chk짧게홈페이지.Width = W_1
					Else
						Me.chk짧게홈페이지.Checked = False
						Me.chk짧게홈페이지.Width = W_2
					End If
					If Trim(rs("f_이메일")) = "0" Then
						Me.chk짧게이메일.Checked = True
						Me.chk짧게이메일.Width = W_1
					Else
						Me.chk짧게이메일.Checked = False
						Me.chk짧게이메일.Width = W_2
					End If
					If Trim(rs("f_생일")) = "0" Then
						Me.chk짧게생일.Checked = True
						Me.chk짧게생일.Width = W_1
					Else
						Me.chk짧게생일.Checked = False
						Me.chk짧게생일.Width = W_2
					End If
					If Trim(rs("f_기념일")) = "0" Then
						Me.chk짧게기념일.Checked = True
						Me.chk짧게기념일.Width = W_1
					Else
						Me.chk짧게기념일.Checked = False
						Me.chk짧게기념일.Width = W_2
					End If
					If Trim(rs("f_회사우편")) = "0" Then
						Me.chk짧게우편.Checked = True
						Me.chk짧게우편.Width = W_1
					Else
						Me.chk짧게우편.Checked = False
						Me.chk짧게우편.Width = W_2
					End If
					If Trim(rs("f_회사주소")) = "0" Then
						Me.chk짧게주소.Checked = True
						Me.chk짧게주소.Width = W_1
					Else
						Me.chk짧게주소.Checked = False
						Me.chk짧게주소.Width = W_2
					End If
					If Trim(rs("f_라벨인쇄")) = "0" Then
						Me.chk짧게라벨인쇄.Checked = True
						Me.chk짧게라벨인쇄.Width = W_1
					Else
						Me.chk짧게라벨인쇄.Checked = False
						Me.chk짧게라벨인쇄.Width = W_2
					End If
					If Trim(rs("f_사용자1")) = "0" Then
						Me.chk짧게사용자1.Checked = True
						Me.chk짧게사용자1.Width = W_1
					Else
						Me.chk짧게사용자1.Checked = False
						Me.chk짧게사용자1.Width = W_2
					End If
					If Trim(rs("f_사용자2")) = "0" Then
						Me.chk짧게사용자2.Checked = True
						Me.chk짧게사용자2.Width = W_1
					Else
						Me.chk짧게사용자2.Checked = False
						Me.chk짧게사용자2.Width = W_2
					End If

					If Trim(rs("f_사용자3")) = "0" Then
						Me.chk짧게사용자3.Checked = True
						Me.chk짧게사용자3.Width = W_1
					Else
						Me.chk짧게사용자3.Checked = False
						Me.chk짧게사용자3.Width = W_2
					End If

					If Trim(rs("f_사용자4")) = "0" Then
						Me.chk짧게사용자4.Checked = True
						Me.chk짧게사용자4.Width = W_1
					Else
						Me.chk짧게사용자4.Checked = False
						Me.chk짧게사용자4.Width = W_2
					End If

					If Trim(rs("f_사용자5")) = "0" Then
						Me.chk짧게사용자5.Checked = True
						Me.chk짧게사용자5.Width = W_1
					Else
						Me.chk짧게사용자5.Checked = False
						Me.chk짧게사용자5.Width = W_2
					End If

					If Trim(rs("f_사용자6")) = "0" Then
						Me.chk짧게사용자6.Checked = True
						Me.chk짧게사용자6.Width = W_1
					Else
						Me.chk짧게사용자6.Checked = False
						Me.chk짧게사용자6.Width = W_2
					End If
				End If
			Loop
		Finally
			' The reader is closed once reading ends, even when a row fails.
			rs.Close()
		End Try
	End Sub

	''' <summary>
	''' Places one label at the grid slot named by a position code and selects the matching entry in
	''' its combo box. Each call catches its own errors, so a failure on one field does not stop the
	''' calls for the other fields.
	''' </summary>
	Private Sub sub위치조정(ByVal ctlLabel As Label, ByVal ctlCombo As ComboBox, ByVal iMPos As String)
		Try
			' Visibility is reset first, so a label hidden on an earlier load shows again when it
			' is given a real slot.
			ctlLabel.Visible = True

			' A code has the form "row-column". The row picks T_n and the column picks L_1 or L_2.
			' Rows 1 to 5 have only column 1, and rows 6 to 17 have both. Any other code matches
			' no Case, leaving the label visible where it already is and the combo unchanged.
			Select Case iMPos
				Case "숨김"

					' A hidden label is parked at the slot 1-1 coordinates, and combo index 0
					' stands for hidden.
					ctlLabel.Visible = False
					ctlLabel.Top = T_1
					ctlLabel.Left = L_1
					ctlCombo.SelectedIndex = 0

				Case "1-1"

					' For rows 1 to 6 in column 1, the combo index equals the row number, so "4-1"
					' selects index 4.
					ctlLabel.Top = T_1
					ctlLabel.Left = L_1
					ctlCombo.SelectedIndex = 1

				Case "2-1"

					ctlLabel.Top = T_2
					ctlLabel.Left = L_1
					ctlCombo.SelectedIndex = 2

				Case "3-1"

					ctlLabel.Top = T_3
					ctlLabel.Left = L_1
					ctlCombo.SelectedIndex = 3

				Case "4-1"

					ctlLabel.Top = T_4
					ctlLabel.Left = L_1
					ctlCombo.SelectedIndex = 4

				Case "5-1"

					ctlLabel.Top = T_5
					ctlLabel.Left = L_1
					ctlCombo.SelectedIndex = 5

				Case "6-1"

					ctlLabel.Top = T_6
					ctlLabel.Left = L_1
					ctlCombo.SelectedIndex = 6

				Case "6-2"

					' From "6-2" onward the index is 2 × row − 7 + column. For example, "6-2"
					' gives 12 − 7 + 2 = 7, "9-2" gives 18 − 7 + 2 = 13, and "17-2" gives 29, the
					' highest index used.
					ctlLabel.Top = T_6
					ctlLabel.Left = L_2
					ctlCombo.SelectedIndex = 7

				Case "7-1"

					ctlLabel.Top = T_7
					ctlLabel.Left = L_1
					ctlCombo.SelectedIndex = 8

				Case "7-2"

					ctlLabel.Top = T_7
					ctlLabel.Left = L_2
					ctlCombo.SelectedIndex = 9

				Case "8-1"

					ctlLabel.Top = T_8
					ctlLabel.Left = L_1
					ctlCombo.SelectedIndex = 10

				Case "8-2"

					ctlLabel.Top = T_8
					ctlLabel.Left = L_2
					ctlCombo.SelectedIndex = 11

				Case "9-1"

					ctlLabel.Top = T_9
					ctlLabel.Left = L_1
					ctlCombo.SelectedIndex = 12

				Case "9-2"

					ctlLabel.Top = T_9
					ctlLabel.Left = L_2
					ctlCombo.SelectedIndex = 13

				Case "10-1"

					ctlLabel.Top = T_10
					ctlLabel.Left = L_1
					ctlCombo.SelectedIndex = 14

				Case "10-2"

					ctlLabel.Top = T_10
					ctlLabel.Left = L_2
					ctlCombo.SelectedIndex = 15

				Case "11-1"

					ctlLabel.Top = T_11
					ctlLabel.Left = L_1
					ctlCombo.SelectedIndex = 16

				Case "11-2"

					ctlLabel.Top = T_11
					ctlLabel.Left = L_2
					ctlCombo.SelectedIndex = 17

				Case "12-1"

					ctlLabel.Top = T_12
					ctlLabel.Left = L_1
					ctlCombo.SelectedIndex = 18

				Case "12-2"

					ctlLabel.Top = T_12
					ctlLabel.Left = L_2
					ctlCombo.SelectedIndex = 19


				Case "13-1"

					ctlLabel.Top = T_13
					ctlLabel.Left = L_1
					ctlCombo.SelectedIndex = 20
				Case "13-2"

					ctlLabel.Top = T_13
					ctlLabel.Left = L_2
					ctlCombo.SelectedIndex = 21

				Case "14-1"

					ctlLabel.Top = T_14
					ctlLabel.Left = L_1
					ctlCombo.SelectedIndex = 22

				Case "14-2"

					ctlLabel.Top = T_14
					ctlLabel.Left = L_2
					ctlCombo.SelectedIndex = 23

				Case "15-1"

					ctlLabel.Top = T_15
					ctlLabel.Left = L_1
					ctlCombo.SelectedIndex = 24

				Case "15-2"

					ctlLabel.Top = T_15
					ctlLabel.Left = L_2
					ctlCombo.SelectedIndex = 25

				Case "16-1"

					ctlLabel.Top = T_16
					ctlLabel.Left = L_1
					ctlCombo.SelectedIndex = 26

				Case "16-2"

					ctlLabel.Top = T_16
					ctlLabel.Left = L_2
					ctlCombo.SelectedIndex = 27

				Case "17-1"

					ctlLabel.Top = T_17
					ctlLabel.Left = L_1
					ctlCombo.SelectedIndex = 28

				Case "17-2"

					ctlLabel.Top = T_17
					ctlLabel.Left = L_2
					ctlCombo.SelectedIndex = 29

			End Select

		Catch ex As Exception
			' A typical failure here is a combo with too few items for the chosen index. By then
			' Top and Left have already been set, so the label moves even though its combo keeps
			' its old selection. The message box uses the form's caption as its title.
			MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
		End Try

	End Sub

End Class
