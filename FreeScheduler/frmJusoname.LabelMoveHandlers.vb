' Lets the user lay out field labels on a preview by choosing a slot for each field from a combo
' box. Every field combo shares one SelectedIndexChanged handler, which finds the field's label
' and "짧게" checkbox by the combo's name, rejects some placements, and passes the three controls to
' Lbl즉시이동루틴. That routine sets the label's Top from the row (T_1…T_17), its Left from the column
' (L_1 or L_2) and its Width (W_1, W_2 or W_3), and stores a slot number in the combo's Tag. The
' address field has two labels: placing Lbl이동주소a also places Lbl이동주소b under it and moves cmb주소b
' and its Tag along. A shared CheckedChanged handler re-sizes a label whenever its checkbox
' changes.
Partial Public Class frmJusoname
    Inherits System.Windows.Forms.Form

    '라벨즉시이동 루틴..
    Private Sub Lbl즉시이동루틴(ctlLabel As Label, ctlChk As CheckBox, ctlCombo As ComboBox)
        ' Works from the combo's text ("row-column"), not its index. For example, "9-2" puts the
        ' label at Top T_9 and Left L_2 with width W_1, and writes "12" to the Tag. Rows 1 to 5
        ' use Tags 0 to 4. From row 6 on, each row has two slots: "r-1" gets 2r-7 and "r-2" gets
        ' 2r-6. So "6-1" gives 5 and "17-2" gives 28.
        Dim StrNewLoc As String
        StrNewLoc = ctlCombo.Text
        Select Case StrNewLoc
            ' Hides the label but leaves its position as it was. Tag "120" is outside the 0–28
            ' range that the placed slots use.
            Case "숨김"
                ctlLabel.Visible = False
                ctlCombo.Tag = "120"
            ' Rows 1 to 5 have only a left slot, and they always get width W_3 whatever the
            ' checkbox says.
            Case "1-1"
                ctlLabel.Top = T_1
                ctlLabel.Left = L_1
                ctlLabel.Width = W_3
                ctlCombo.Tag = "0"
            Case "2-1"
                ctlLabel.Top = T_2
                ctlLabel.Left = L_1
                ctlLabel.Width = W_3
                ctlCombo.Tag = "1"
            Case "3-1"
                ctlLabel.Top = T_3
                ctlLabel.Left = L_1
                ctlLabel.Width = W_3
                ctlCombo.Tag = "2"
            Case "4-1"
                ctlLabel.Top = T_4
                ctlLabel.Left = L_1
                ctlLabel.Width = W_3
                ctlCombo.Tag = "3"
            Case "5-1"
                ctlLabel.Top = T_5
                ctlLabel.Left = L_1
                ctlLabel.Width = W_3
                ctlCombo.Tag = "4"
            Case "6-1"
                ctlLabel.Top = T_6
                ctlLabel.Left = L_1
                ' A left slot from row 6 on takes its width from the checkbox: W_1 when checked,
                ' W_2 when not.
                ctlLabel.Width = IIf(ctlChk.Checked = True, W_1, W_2)
                ctlCombo.Tag = "5"
            Case "6-2"
                ctlLabel.Top = T_6
                ctlLabel.Left = L_2
                ctlLabel.Width = W_1
                ' A right slot always gets W_1 and forces the checkbox on. If the box was
                ' unchecked, this change raises CheckedChanged, so chk짧게그룹_CheckedChanged runs and
                ' re-sizes the label from the combo's SelectedIndex.
                ctlChk.Checked = True
                ctlCombo.Tag = "6"
            Case "7-1"
                ctlLabel.Top = T_7
                ctlLabel.Left = L_1
                ctlLabel.Width = IIf(ctlChk.Checked = True, W_1, W_2)
                ctlCombo.Tag = "7"
            Case "7-2"
                ctlLabel.Top = T_7
                ctlLabel.Left = L_2
                ctlLabel.Width = W_1
                ctlChk.Checked = True
                ctlCombo.Tag = "8"
            Case "8-1"
                ctlLabel.Top = T_8
                ctlLabel.Left = L_1
                ctlLabel.Width = IIf(ctlChk.Checked = True, W_1, W_2)
                ctlCombo.Tag = "9"
            Case "8-2"
                ctlLabel.Top = T_8
                ctlLabel.Left = L_2
                ctlLabel.Width = W_1
                ctlChk.Checked = True
                ctlCombo.Tag = "10"
            Case "9-1"
                ctlLabel.Top = T_9
                ctlLabel.Left = L_1
                ctlLabel.Width = IIf(ctlChk.Checked = True, W_1, W_2)
                ctlCombo.Tag = "11"
            Case "9-2"
                ctlLabel.Top = T_9
                ctlLabel.Left = L_2
                ctlLabel.Width = W_1
                ctlChk.Checked = True
                ctlCombo.Tag = "12"
            Case "10-1"
                ctlLabel.Top = T_10
                ctlLabel.Left = L_1
                ctlLabel.Width = IIf(ctlChk.Checked = True, W_1, W_2)
                ctlCombo.Tag = "13"
            Case "10-2"
                ctlLabel.Top = T_10
                ctlLabel.Left = L_2
                ctlLabel.Width = W_1
                ctlChk.Checked = True
                ctlCombo.Tag = "14"
            Case "11-1"
                ctlLabel.Top = T_11
                ctlLabel.Left = L_1
                ctlLabel.Width = IIf(ctlChk.Checked = True, W_1, W_2)
                ctlCombo.Tag = "15"
            Case "11-2"
                ctlLabel.Top = T_11
                ctlLabel.Left = L_2
                ctlLabel.Width = W_1
                ctlChk.Checked = True
                ctlCombo.Tag = "16"
            Case "12-1"
                ctlLabel.Top = T_12
                ctlLabel.Left = L_1
                ctlLabel.Width = IIf(ctlChk.Checked = True, W_1, W_2)
                ctlCombo.Tag = "17"
            Case "12-2"
                ctlLabel.Top = T_12
                ctlLabel.Left = L_2
                ctlLabel.Width = W_1
                ctlChk.Checked = True
                ctlCombo.Tag = "18"
            Case "13-1"
                ctlLabel.Top = T_13
                ctlLabel.Left = L_1
                ctlLabel.Width = IIf(ctlChk.Checked = True, W_1, W_2)
                ctlCombo.Tag = "19"
            Case "13-2"
                ctlLabel.Top = T_13
                ctlLabel.Left = L_2
                ctlLabel.Width = W_1
                ctlChk.Checked = True
                ctlCombo.Tag = "20"
            Case "14-1"
                ctlLabel.Top = T_14
                ctlLabel.Left = L_1
                ctlLabel.Width = IIf(ctlChk.Checked = True, W_1, W_2)
                ctlCombo.Tag = "21"
            Case "14-2"
                ctlLabel.Top = T_14
                ctlLabel.Left = L_2
                ctlLabel.Width = W_1
                ctlChk.Checked = True
                ctlCombo.Tag = "22"
            Case "15-1"
                ctlLabel.Top = T_15
                ctlLabel.Left = L_1
                ctlLabel.Width = IIf(ctlChk.Checked = True, W_1, W_2)
                ctlCombo.Tag = "23"
            Case "15-2"
                ctlLabel.Top = T_15
                ctlLabel.Left = L_2
                ctlLabel.Width = W_1
                ctlChk.Checked = True
                ctlCombo.Tag = "24"
            Case "16-1"
                ctlLabel.Top = T_16
                ctlLabel.Left = L_1
                ctlLabel.Width = IIf(ctlChk.Checked = True, W_1, W_2)
                ctlCombo.Tag = "25"
            Case "16-2"
                ctlLabel.Top = T_16
                ctlLabel.Left = L_2
                ctlLabel.Width = W_1
                ctlChk.Checked = True
                ctlCombo.Tag = "26"
            Case "17-1"
                ctlLabel.Top = T_17
                ctlLabel.Left = L_1
                ctlLabel.Width = IIf(ctlChk.Checked = True, W_1, W_2)
                ctlCombo.Tag = "27"
            Case "17-2"
                ctlLabel.Top = T_17
                ctlLabel.Left = L_2
                ctlLabel.Width = W_1
                ctlChk.Checked = True
                ctlCombo.Tag = "28"
            ' Any other text, such as an empty one, leaves the label and Tag alone. The address
            ' follow-up below still runs.
            Case Else
        End Select
        ' Only the address has a second label. Part b takes a's Left and sits at a's Top plus T_1.
        If ctlLabel.Name = "Lbl이동주소a" Then
            Lbl이동주소b.Top = Lbl이동주소a.Top + T_1
            Lbl이동주소b.Left = Lbl이동주소a.Left
            Try
                ' Moves b's combo one item past a's index when that index is under 6, and two
                ' items past it from 6 on. For example, index 3 gives 4 and index 8 gives 10.
                If ctlCombo.SelectedIndex < 6 Then
                    cmb주소b.SelectedIndex = ctlCombo.SelectedIndex + 1
                Else
                    cmb주소b.SelectedIndex = ctlCombo.SelectedIndex + 2
                End If
            Catch ex As Exception
                ' The SelectedIndex setter throws when the new index is past the end of the list.
                ' In that case b gets the same index as a.
                cmb주소b.SelectedIndex = ctlCombo.SelectedIndex
            End Try
            ' This only ever hides b. Making b visible is done by the caller before this routine
            ' runs.
            If ctlLabel.Visible = False Then
                Lbl이동주소b.Visible = False
            End If
            ' b's Tag is a's numeric Tag plus one. Str puts a leading space before positive
            ' numbers, which Trim removes. So "13" becomes "14", and the hidden "120" becomes
            ' "121". A Tag with no number counts as 0 and gives "1".
            cmb주소b.Tag = Trim(Str(Val(ctlCombo.Tag) + 1))
        End If
    End Sub

    ''' <summary>
    ''' One handler for all 22 field combos. The Select below has a case for each of them, so every
    ''' combo maps to its own label and "짧게" checkbox.
    ''' </summary>
    Private Sub cmb그룹_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb회사명.SelectedIndexChanged, cmb직책.SelectedIndexChanged, cmb주소.SelectedIndexChanged, cmb부서.SelectedIndexChanged, cmb우편.SelectedIndexChanged, cmb생일.SelectedIndexChanged, cmb이메일.SelectedIndexChanged, cmb팩스.SelectedIndexChanged, cmb자택전화.SelectedIndexChanged, cmb그룹.SelectedIndexChanged, cmb휴대폰.SelectedIndexChanged, cmb회사전화.SelectedIndexChanged, cmb홈페이지.SelectedIndexChanged, cmb라벨인쇄.SelectedIndexChanged, cmb기념일.SelectedIndexChanged, cmb성명.SelectedIndexChanged, cmb사용자6.SelectedIndexChanged, cmb사용자5.SelectedIndexChanged, cmb사용자4.SelectedIndexChanged, cmb사용자3.SelectedIndexChanged, cmb사용자2.SelectedIndexChanged, cmb사용자1.SelectedIndexChanged
        Dim cmb As ComboBox
        ' This implicit cast from Object needs Option Strict Off. Only ComboBoxes are wired to
        ' this handler.
        cmb = sender

        Dim lbl As Label
        Dim chk As CheckBox
        ' Starting values, so lbl and chk are never Nothing even if a name matches no case below.
        lbl = Lbl이동그룹
        chk = chk짧게그룹
        ' Refuses "17-1" for the address, since b is always placed one row below a. Both combos
        ' are reset to index 0. If the index actually changes, the reset raises
        ' SelectedIndexChanged again, and item 0 is then handled normally.
        If cmb.Name = "cmb주소" And cmb.Text = "17-1" Then
            MsgBox("현재항목은 17-2 위치로 이동할 수 없습니다.")
            cmb.SelectedIndex = 0
            cmb주소b.SelectedIndex = 0
            Exit Sub
        End If
        ' Address, postal and label-print fields may only use left slots, so any choice ending in
        ' "2" is refused. Resetting to index 0 again re-enters this handler.
        If (cmb.Name = "cmb주소" Or cmb.Name = "cmb우편" Or cmb.Name = "cmb라벨인쇄") And Strings.Right(cmb.Text, 1) = "2" Then
            MsgBox("현재항목은 우측으로 이동할 수 없습니다.")
            cmb.SelectedIndex = 0
            Exit Sub
        End If
        Select Case cmb.Name
            Case "cmb그룹"
                lbl = Lbl이동그룹
                chk = chk짧게그룹
            Case "cmb성명"
                lbl = Lbl이동성명
                chk = chk짧게성명
            Case "cmb직책"
                lbl = Lbl이동직책
                chk = chk짧게직책
            Case "cmb회사명"
                lbl = Lbl이동회사명
                chk = chk짧게회사명
            Case "cmb부서"
                lbl = Lbl이동부서
                chk = chk짧게부서
            Case "cmb회사전화"
                lbl = Lbl이동회사전화
                chk = chk짧게회사전화
            Case "cmb자택전화"
                lbl = Lbl이동자택전화
                chk = chk짧게자택전화
            Case "cmb휴대폰"
                lbl = Lbl이동휴대폰
                chk = chk짧게휴대폰
            Case "cmb팩스"
                lbl = Lbl이동팩스
                chk = chk짧게팩스
            Case "cmb홈페이지"
                lbl = Lbl이동홈페이지
                chk = chk짧게홈페이지
            Case "cmb이메일"
                lbl = Lbl이동이메일
                chk = chk짧게이메일
            Case "cmb생일"
                lbl = Lbl이동생일
                chk = chk짧게생일
            Case "cmb기념일"
                lbl = Lbl이동기념일
                chk = chk짧게기념일
            Case "cmb우편"
                lbl = Lbl이동우편
                chk = chk짧게우편
            ' The address combo controls part a. Part b follows through the extra step at the end
            ' of Lbl즉시이동루틴.
            Case "cmb주소"
                lbl = Lbl이동주소a
                chk = chk짧게주소
            Case "cmb라벨인쇄"
                lbl = Lbl이동라벨인쇄
                chk = chk짧게라벨인쇄
            Case "cmb사용자1"
                lbl = Lbl이동사용자1
                chk = chk짧게사용자1
            Case "cmb사용자2"
                lbl = Lbl이동사용자2
                chk = chk짧게사용자2
            Case "cmb사용자3"
                lbl = Lbl이동사용자3
                chk = chk짧게사용자3
            Case "cmb사용자4"
                lbl = Lbl이동사용자4
                chk = chk짧게사용자4
            Case "cmb사용자5"
                lbl = Lbl이동사용자5
                chk = chk짧게사용자5
            Case "cmb사용자6"
                lbl = Lbl이동사용자6
                chk = chk짧게사용자6
            Case Else
        End Select
        ' The label is shown before it moves, so a field that was hidden earlier comes back when
        ' it gets a slot. b is made visible on every combo change. Lbl즉시이동루틴 hides it again only
        ' when the address label itself is hidden.
        lbl.Visible = True
        Lbl이동주소b.Visible = True
        ' Runs the move only after all checks pass. A refused choice leaves by Exit Sub before
        ' reaching this call.
        Lbl즉시이동루틴(lbl, chk, cmb)
    End Sub

    ''' <summary>
    ''' Re-sizes a field's label when its "짧게" checkbox changes. It also runs when Lbl즉시이동루틴 checks
    ''' the box for a right slot. The rule here uses the combo's SelectedIndex: under 6 gives W_3,
    ''' otherwise W_1 when checked and W_2 when not. The mover goes by text instead, so a right slot
    ''' can end up at W_2 here if the box is unchecked later.
    ''' </summary>
    Private Sub chk짧게그룹_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk짧게이메일.CheckedChanged, chk짧게회사전화.CheckedChanged, chk짧게부서.CheckedChanged, chk짧게홈페이지.CheckedChanged, chk짧게생일.CheckedChanged, chk짧게기념일.CheckedChanged, chk짧게성명.CheckedChanged, chk짧게주소.CheckedChanged, chk짧게직책.CheckedChanged, chk짧게회사명.CheckedChanged, chk짧게우편.CheckedChanged, chk짧게자택전화.CheckedChanged, chk짧게휴대폰.CheckedChanged, chk짧게팩스.CheckedChanged, chk짧게사용자5.CheckedChanged, chk짧게사용자4.CheckedChanged, chk짧게사용자3.CheckedChanged, chk짧게사용자2.CheckedChanged, chk짧게사용자1.CheckedChanged, chk짧게라벨인쇄.CheckedChanged, chk짧게사용자6.CheckedChanged, chk짧게그룹.CheckedChanged
        Dim chk As CheckBox
        ' Needs Option Strict Off, like the combo handler. Only the 22 checkboxes listed above
        ' raise this event.
        chk = sender
        Select Case chk.Name
            Case "chk짧게그룹"
                If cmb그룹.SelectedIndex < 6 Then
                    Lbl이동그룹.Width = W_3
                Else
                    Lbl이동그룹.Width = IIf(chk.Checked = True, W_1, W_2)
                End If
            Case "chk짧게성명"
                If cmb성명.SelectedIndex < 6 Then
                    Lbl이동성명.Width = W_3
                Else
                    Lbl이동성명.Width = IIf(chk.Checked = True, W_1, W_2)
                End If
            Case "chk짧게직책"
                If cmb직책.SelectedIndex < 6 Then
                    Lbl이동직책.Width = W_3
                Else
                    Lbl이동직책.Width = IIf(chk.Checked = True, W_1, W_2)
                End If
            Case "chk짧게회사명"
                If cmb회사명.SelectedIndex < 6 Then
                    Lbl이동회사명.Width = W_3
                Else
                    Lbl이동회사명.Width = IIf(chk.Checked = True, W_1, W_2)
                End If
            Case "chk짧게부서"
                If cmb부서.SelectedIndex < 6 Then
                    Lbl이동부서.Width = W_3
                Else
                    Lbl이동부서.Width = IIf(chk.Checked = True, W_1, W_2)
                End If
            Case "chk짧게회사전화"
                If cmb회사전화.SelectedIndex < 6 Then
                    Lbl이동회사전화.Width = W_3
                Else
                    Lbl이동회사전화.Width = IIf(chk.Checked = True, W_1, W_2)
                End If
            Case "chk짧게자택전화"
                If cmb자택전화.SelectedIndex < 6 Then
                    Lbl이동자택전화.Width = W_3
                Else
                    Lbl이동자택전화.Width = IIf(chk.Checked = True, W_1, W_2)
                End If
            Case "chk짧게휴대폰"
                If cmb휴대폰.SelectedIndex < 6 Then
                    Lbl이동휴대폰.Width = W_3
                Else
                    Lbl이동휴대폰.Width = IIf(chk.Checked = True, W_1, W_2)
                End If
            Case "chk짧게팩스"
                If cmb팩스.SelectedIndex < 6 Then
                    Lbl이동팩스.Width = W_3
                Else
                    Lbl이동팩스.Width = IIf(chk.Checked = True, W_1, W_2)
                End If
            Case "chk짧게홈페이지"
                If cmb홈페이지.SelectedIndex < 6 Then
                    Lbl이동홈페이지.Width = W_3
                Else
                    Lbl이동홈페이지.Width = IIf(chk.Checked = True, W_1, W_2)
                End If
            Case "chk짧게이메일"
                If cmb이메일.SelectedIndex < 6 Then
                    Lbl이동이메일.Width = W_3
                Else
                    Lbl이동이메일.Width = IIf(chk.Checked = True, W_1, W_2)
                End If
            Case "chk짧게생일"
                If cmb생일.SelectedIndex < 6 Then
                    Lbl이동생일.Width = W_3
                Else
                    Lbl이동생일.Width = IIf(chk.Checked = True, W_1, W_2)
                End If
            Case "chk짧게기념일"
                If cmb기념일.SelectedIndex < 6 Then
                    Lbl이동기념일.Width = W_3
                Else
                    Lbl이동기념일.Width = IIf(chk.Checked = True, W_1, W_2)
                End If
            Case "chk짧게우편"
                If cmb우편.SelectedIndex < 6 Then
                    Lbl이동우편.Width = W_3
                Else
                    Lbl이동우편.Width = IIf(chk.Checked = True, W_1, W_2)
                End If
            ' The two address labels always share one width, and both follow cmb주소's index.
            Case "chk짧게주소"
                If cmb주소.SelectedIndex < 6 Then
                    Lbl이동주소a.Width = W_3
                    Lbl이동주소b.Width = W_3
                Else
                    Lbl이동주소a.Width = IIf(chk.Checked = True, W_1, W_2)
                    Lbl이동주소b.Width = IIf(chk.Checked = True, W_1, W_2)
                End If
            Case "chk짧게라벨인쇄"
                If cmb라벨인쇄.SelectedIndex < 6 Then
                    Lbl이동라벨인쇄.Width = W_3
                Else
                    Lbl이동라벨인쇄.Width = IIf(chk.Checked = True, W_1, W_2)
                End If
            Case "chk짧게사용자1"
                If cmb사용자1.SelectedIndex < 6 Then
                    Lbl이동사용자1.Width = W_3
                Else
                    Lbl이동사용자1.Width = IIf(chk.Checked = True, W_1, W_2)
                End If
            Case "chk짧게사용자2"
                If cmb사용자2.SelectedIndex < 6 Then
                    Lbl이동사용자2.Width = W_3
                Else
                    Lbl이동사용자2.Width = IIf(chk.Checked = True, W_1, W_2)
                End If
            Case "chk짧게사용자3"
                If cmb사용자3.SelectedIndex < 6 Then
                    Lbl이동사용자3.Width = W_3
                Else
                    Lbl이동사용자3.Width = IIf(chk.Checked = True, W_1, W_2)
                End If
            Case "chk짧게사용자4"
                If cmb사용자4.SelectedIndex < 6 Then
                    Lbl이동사용자4.Width = W_3
                Else
                    Lbl이동사용자4.Width = IIf(chk.Checked = True, W_1, W_2)
                End If
            Case "chk짧게사용자5"
                If cmb사용자5.SelectedIndex < 6 Then
                    Lbl이동사용자5.Width = W_3
                Else
                    Lbl이동사용자5.Width = IIf(chk.Checked = True, W_1, W_2)
                End If
            Case "chk짧게사용자6"
                If cmb사용자6.SelectedIndex < 6 Then
                    Lbl이동사용자6.Width = W_3
                Else
                    Lbl이동사용자6.Width = IIf(chk.Checked = True, W_1, W_2)
                End If
            Case Else
        End Select
    End Sub

    Private Sub btn이동적용_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn이동적용.Click

    End Sub

    Private Sub btn위치초기화_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn위치초기화.Click

    End Sub

    ''' <summary>
    ''' Closes the form.
    ''' </summary>
    Private Sub btn이동닫기_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn이동닫기.Click
        Me.Close()
    End Sub

    Private Sub lbl사용자3_Click(sender As Object, e As EventArgs) Handles lbl사용자3.Click

    End Sub

    Private Sub lbl사용자1_Click(sender As Object, e As EventArgs) Handles lbl사용자1.Click

    End Sub

    Private Sub lbl사용자2_Click(sender As Object, e As EventArgs) Handles lbl사용자2.Click

    End Sub

    Private Sub lbl사용자5_Click(sender As Object, e As EventArgs) Handles lbl사용자5.Click

    End Sub

    Private Sub lbl사용자6_Click(sender As Object, e As EventArgs) Handles lbl사용자6.Click

    End Sub

    Private Sub lbl사용자4_Click(sender As Object, e As EventArgs) Handles lbl사용자4.Click

    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub
End Class
