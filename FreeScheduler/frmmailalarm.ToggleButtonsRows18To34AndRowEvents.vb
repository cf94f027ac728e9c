' Wires the event handlers for a form laid out in numbered rows 1 to 34, where each row has a use
' check box, seven day check boxes, a text box, five time pickers a to e and a sound button. For
' rows 18 to 34, two groups of buttons switch all day boxes or all time pickers of one row
' together, and each button finds its row by its own Name. Checking or unchecking a use box
' recounts the tagged check boxes on that row's tab page and writes the count into the tab
' caption. Every change event of a row's controls sets that row's element of Sujung_Plag, and
' clicks on the second tab set Page2Click. Both fields are declared outside this code and are only
' ever set to True here.
Partial Public Class frmmailalarm
    Inherits System.Windows.Forms.Form

#Region "[[---- 평일 초기설정 추가 시작 ----]]"
    ''' <summary>
    ''' Shared click handler for the seventeen buttons btnYChk18 to btnYChk34. The row is chosen by
    ''' comparing the clicked button's Name with literal strings, so if a button is renamed in the
    ''' designer it stays wired through Handles, but its click matches no Case and does nothing.
    ''' </summary>
    Private Sub btnYChk18_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnYChk18.Click, btnYChk19.Click, btnYChk20.Click, _
        btnYChk21.Click, btnYChk22.Click, btnYChk23.Click, btnYChk24.Click, btnYChk25.Click, btnYChk26.Click, btnYChk27.Click, btnYChk28.Click, _
        btnYChk29.Click, btnYChk30.Click, btnYChk31.Click, btnYChk32.Click, btnYChk33.Click, btnYChk34.Click

        ' Every event in the Handles list is a Button Click, so the cast always succeeds. If a
        ' non-Button event were ever added to the list, CType would throw InvalidCastException
        ' here.
        Select Case CType(sender, Button).Name
            Case "btnYChk18"
                ' Only chk일18 decides the direction: if it is checked, the whole row is cleared,
                ' otherwise the whole row is checked. For example, with chk일18 off and chk월18 and
                ' chk화18 on, the Else branch runs and all seven boxes end up on. A second click
                ' then finds chk일18 on and clears all seven.
                If chk일18.Checked Then
                    chk일18.Checked = False
                    ' Each assignment that actually changes a box raises that box's
                    ' CheckedChanged, which runs txt내용18_TextChanged below and sets
                    ' Sujung_Plag(17). Assigning a value a box already holds raises nothing.
                    chk월18.Checked = False
                    chk화18.Checked = False
                    chk수18.Checked = False
                    chk목18.Checked = False
                    chk금18.Checked = False
                    chk토18.Checked = False
                Else
                    ' All seven boxes are assigned even when some are already on, so after either
                    ' branch the row is uniform: all on or all off.
                    chk일18.Checked = True
                    chk월18.Checked = True
                    chk화18.Checked = True
                    chk수18.Checked = True
                    chk목18.Checked = True
                    chk금18.Checked = True
                    chk토18.Checked = True
                End If
            ' Rows 19 to 34 repeat the row 18 block with only the numeric suffix changed. Nothing
            ' is shared between the Cases, so a change to the toggle rule has to be made in each
            ' of them.
            Case "btnYChk19"
                If chk일19.Checked Then
                    chk일19.Checked = False
                    chk월19.Checked = False
                    chk화19.Checked = False
                    chk수19.Checked = False
                    chk목19.Checked = False
                    chk금19.Checked = False
                    chk토19.Checked = False
                Else
                    chk일19.Checked = True
                    chk월19.Checked = True
                    chk화19.Checked = True
                    chk수19.Checked = True
                    chk목19.Checked = True
                    chk금19.Checked = True
                    chk토19.Checked = True
                End If

            ' As in every row, the outcome depends on chk일20 alone. A row whose chk일20 is on but
            ' whose other six boxes are off is therefore cleared, not filled.
            Case "btnYChk20"
                If chk일20.Checked Then
                    chk일20.Checked = False
                    chk월20.Checked = False
                    chk화20.Checked = False
                    chk수20.Checked = False
                    chk목20.Checked = False
                    chk금20.Checked = False
                    chk토20.Checked = False
                Else
                    chk일20.Checked = True
                    chk월20.Checked = True
                    chk화20.Checked = True
                    chk수20.Checked = True
                    chk목20.Checked = True
                    chk금20.Checked = True
                    chk토20.Checked = True
                End If
            Case "btnYChk21"
                If chk일21.Checked Then
                    chk일21.Checked = False
                    chk월21.Checked = False
                    chk화21.Checked = False
                    chk수21.Checked = False
                    chk목21.Checked = False
                    chk금21.Checked = False
                    chk토21.Checked = False
                Else
                    chk일21.Checked = True
                    chk월21.Checked = True
                    chk화21.Checked = True
                    chk수21.Checked = True
                    chk목21.Checked = True
                    chk금21.Checked = True
                    chk토21.Checked = True
                End If
            ' Example for row 22 with all seven boxes already on: chk일22 is on, so one click
            ' clears the row and raises seven CheckedChanged events, and the next click turns all
            ' seven on again.
            Case "btnYChk22"
                If chk일22.Checked Then
                    chk일22.Checked = False
                    chk월22.Checked = False
                    chk화22.Checked = False
                    chk수22.Checked = False
                    chk목22.Checked = False
                    chk금22.Checked = False
                    chk토22.Checked = False
                Else
                    chk일22.Checked = True
                    chk월22.Checked = True
                    chk화22.Checked = True
                    chk수22.Checked = True
                    chk목22.Checked = True
                    chk금22.Checked = True
                    chk토22.Checked = True
                End If
            Case "btnYChk23"
                If chk일23.Checked Then
                    chk일23.Checked = False
                    chk월23.Checked = False
                    chk화23.Checked = False
                    chk수23.Checked = False
                    chk목23.Checked = False
                    chk금23.Checked = False
                    chk토23.Checked = False
                Else
                    chk일23.Checked = True
                    chk월23.Checked = True
                    chk화23.Checked = True
                    chk수23.Checked = True
                    chk목23.Checked = True
                    chk금23.Checked = True
                    chk토23.Checked = True
                End If
            Case "btnYChk24"
                If chk일24.Checked Then
                    chk일24.Checked = False
                    chk월24.Checked = False
                    chk화24.Checked = False
                    chk수24.Checked = False
                    chk목24.Checked = False
                    chk금24.Checked = False
                    chk토24.Checked = False
                Else
                    chk일24.Checked = True
                    chk월24.Checked = True
                    chk화24.Checked = True
                    chk수24.Checked = True
                    chk목24.Checked = True
                    chk금24.Checked = True
                    chk토24.Checked = True
                End If
            ' Only controls with the 25 suffix are touched, so other rows keep their state. The
            ' use box chk사용25 is never assigned by this button.
            Case "btnYChk25"
                If chk일25.Checked Then
                    chk일25.Checked = False
                    chk월25.Checked = False
                    chk화25.Checked = False
                    chk수25.Checked = False
                    chk목25.Checked = False
                    chk금25.Checked = False
                    chk토25.Checked = False
                Else
                    chk일25.Checked = True
                    chk월25.Checked = True
                    chk화25.Checked = True
                    chk수25.Checked = True
                    chk목25.Checked = True
                    chk금25.Checked = True
                    chk토25.Checked = True
                End If
            ' A click can change up to seven boxes in row 26, and each change sets the same
            ' Sujung_Plag(25). The repeated writes do no harm because that element is only ever
            ' set to True.
            Case "btnYChk26"
                If chk일26.Checked Then
                    chk일26.Checked = False
                    chk월26.Checked = False
                    chk화26.Checked = False
                    chk수26.Checked = False
                    chk목26.Checked = False
                    chk금26.Checked = False
                    chk토26.Checked = False
                Else
                    chk일26.Checked = True
                    chk월26.Checked = True
                    chk화26.Checked = True
                    chk수26.Checked = True
                    chk목26.Checked = True
                    chk금26.Checked = True
                    chk토26.Checked = True
                End If
            Case "btnYChk27"
                If chk일27.Checked Then
                    chk일27.Checked = False
                    chk월27.Checked = False
                    chk화27.Checked = False
                    chk수27.Checked = False
                    chk목27.Checked = False
                    chk금27.Checked = False
                    chk토27.Checked = False
                Else
                    chk일27.Checked = True
                    chk월27.Checked = True
                    chk화27.Checked = True
                    chk수27.Checked = True
                    chk목27.Checked = True
                    chk금27.Checked = True
                    chk토27.Checked = True
                End If
            Case "btnYChk28"
                If chk일28.Checked Then
                    chk일28.Checked = False
                    chk월28.Checked = False
                    chk화28.Checked = False
                    chk수28.Checked = False
                    chk목28.Checked = False
                    chk금28.Checked = False
                    chk토28.Checked = False
                Else
                    chk일28.Checked = True
                    chk월28.Checked = True
                    chk화28.Checked = True
                    chk수28.Checked = True
                    chk목28.Checked = True
                    chk금28.Checked = True
                    chk토28.Checked = True
                End If
            Case "btnYChk29"
                If chk일29.Checked Then
                    chk일29.Checked = False
                    chk월29.Checked = False
                    chk화29.Checked = False
                    chk수29.Checked = False
                    chk목29.Checked = False
                    chk금29.Checked = False
                    chk토29.Checked = False
                Else
                    chk일29.Checked = True
                    chk월29.Checked = True
                    chk화29.Checked = True
                    chk수29.Checked = True
                    chk목29.Checked = True
                    chk금29.Checked = True
                    chk토29.Checked = True
                End If
            ' This button leaves the use box alone, so chk사용18_CheckedChanged does not run and the
            ' second tab's caption count is not recomputed.
            Case "btnYChk30"
                If chk일30.Checked Then
                    chk일30.Checked = False
                    chk월30.Checked = False
                    chk화30.Checked = False
                    chk수30.Checked = False
                    chk목30.Checked = False
                    chk금30.Checked = False
                    chk토30.Checked = False
                Else
                    chk일30.Checked = True
                    chk월30.Checked = True
                    chk화30.Checked = True
                    chk수30.Checked = True
                    chk목30.Checked = True
                    chk금30.Checked = True
                    chk토30.Checked = True
                End If
            Case "btnYChk31"
                If chk일31.Checked Then
                    chk일31.Checked = False
                    chk월31.Checked = False
                    chk화31.Checked = False
                    chk수31.Checked = False
                    chk목31.Checked = False
                    chk금31.Checked = False
                    chk토31.Checked = False
                Else
                    chk일31.Checked = True
                    chk월31.Checked = True
                    chk화31.Checked = True
                    chk수31.Checked = True
                    chk목31.Checked = True
                    chk금31.Checked = True
                    chk토31.Checked = True
                End If
            Case "btnYChk32"
                If chk일32.Checked Then
                    chk일32.Checked = False
                    chk월32.Checked = False
                    chk화32.Checked = False
                    chk수32.Checked = False
                    chk목32.Checked = False
                    chk금32.Checked = False
                    chk토32.Checked = False
                Else
                    chk일32.Checked = True
                    chk월32.Checked = True
                    chk화32.Checked = True
                    chk수32.Checked = True
                    chk목32.Checked = True
                    chk금32.Checked = True
                    chk토32.Checked = True
                End If
            Case "btnYChk33"
                If chk일33.Checked Then
                    chk일33.Checked = False
                    chk월33.Checked = False
                    chk화33.Checked = False
                    chk수33.Checked = False
                    chk목33.Checked = False
                    chk금33.Checked = False
                    chk토33.Checked = False
                Else
                    chk일33.Checked = True
                    chk월33.Checked = True
                    chk화33.Checked = True
                    chk수33.Checked = True
                    chk목33.Checked = True
                    chk금33.Checked = True
                    chk토33.Checked = True
                End If
            ' Row 34 is the last Case, so a click from any sender whose Name is not one of these
            ' seventeen strings leaves the Select without effect.
            Case "btnYChk34"
                If chk일34.Checked Then
                    chk일34.Checked = False
                    chk월34.Checked = False
                    chk화34.Checked = False
                    chk수34.Checked = False
                    chk목34.Checked = False
                    chk금34.Checked = False
                    chk토34.Checked = False
                Else
                    chk일34.Checked = True
                    chk월34.Checked = True
                    chk화34.Checked = True
                    chk수34.Checked = True
                    chk목34.Checked = True
                    chk금34.Checked = True
                    chk토34.Checked = True
                End If
        End Select
    End Sub
#End Region
#Region "[[---- 시간 초기설정 추가 시작 ----]]"
    ''' <summary>
    ''' Same toggle pattern as btnYChk18_Click, applied to the five time pickers a to e of rows 18
    ''' to 34, with the row again chosen from the clicked button's Name string.
    ''' </summary>
    Private Sub btnDChk18_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDChk18.Click, btnDChk19.Click, btnDChk20.Click, _
    btnDChk21.Click, btnDChk22.Click, btnDChk23.Click, btnDChk24.Click, btnDChk25.Click, btnDChk26.Click, btnDChk27.Click, btnDChk28.Click, _
    btnDChk29.Click, btnDChk30.Click, btnDChk31.Click, btnDChk32.Click, btnDChk33.Click, btnDChk34.Click

        Select Case CType(sender, Button).Name
            Case "btnDChk18"
                ' DateTimePicker.Checked is the state of the picker's own check box. Only picker a
                ' is read, so a row with a off and any of b to e on is switched entirely on.
                If dtp시간a18.Checked Then
                    dtp시간a18.Checked = False
                    dtp시간b18.Checked = False
                    dtp시간c18.Checked = False
                    dtp시간d18.Checked = False
                    dtp시간e18.Checked = False
                Else
                    ' Both branches assign all five pickers, so every picker in the row ends with
                    ' the same Checked state.
                    dtp시간a18.Checked = True
                    dtp시간b18.Checked = True
                    dtp시간c18.Checked = True
                    dtp시간d18.Checked = True
                    dtp시간e18.Checked = True

                End If
            ' Rows 19 to 34 copy the row 18 block with the suffix changed. A picker added to a row
            ' would need to be added to both branches of that row's Case.
            Case "btnDChk19"
                If dtp시간a19.Checked Then
                    dtp시간a19.Checked = False
                    dtp시간b19.Checked = False
                    dtp시간c19.Checked = False
                    dtp시간d19.Checked = False
                    dtp시간e19.Checked = False
                Else
                    dtp시간a19.Checked = True
                    dtp시간b19.Checked = True
                    dtp시간c19.Checked = True
                    dtp시간d19.Checked = True
                    dtp시간e19.Checked = True

                End If
            Case "btnDChk20"
                If dtp시간a20.Checked Then
                    dtp시간a20.Checked = False
                    dtp시간b20.Checked = False
                    dtp시간c20.Checked = False
                    dtp시간d20.Checked = False
                    dtp시간e20.Checked = False
                Else
                    dtp시간a20.Checked = True
                    dtp시간b20.Checked = True
                    dtp시간c20.Checked = True
                    dtp시간d20.Checked = True
                    dtp시간e20.Checked = True

                End If
            ' Only Checked is written, and the time each picker holds is not changed. Switching a
            ' row off and back on therefore brings back the same times.
            Case "btnDChk21"
                If dtp시간a21.Checked Then
                    dtp시간a21.Checked = False
                    dtp시간b21.Checked = False
                    dtp시간c21.Checked = False
                    dtp시간d21.Checked = False
                    dtp시간e21.Checked = False
                Else
                    dtp시간a21.Checked = True
                    dtp시간b21.Checked = True
                    dtp시간c21.Checked = True
                    dtp시간d21.Checked = True
                    dtp시간e21.Checked = True

                End If
            Case "btnDChk22"
                If dtp시간a22.Checked Then
                    dtp시간a22.Checked = False
                    dtp시간b22.Checked = False
                    dtp시간c22.Checked = False
                    dtp시간d22.Checked = False
                    dtp시간e22.Checked = False
                Else
                    dtp시간a22.Checked = True
                    dtp시간b22.Checked = True
                    dtp시간c22.Checked = True
                    dtp시간d22.Checked = True
                    dtp시간e22.Checked = True

                End If
            Case "btnDChk23"
                If dtp시간a23.Checked Then
                    dtp시간a23.Checked = False
                    dtp시간b23.Checked = False
                    dtp시간c23.Checked = False
                    dtp시간d23.Checked = False
                    dtp시간e23.Checked = False
                Else
                    dtp시간a23.Checked = True
                    dtp시간b23.Checked = True
                    dtp시간c23.Checked = True
                    dtp시간d23.Checked = True
                    dtp시간e23.Checked = True

                End If
            Case "btnDChk24"
                If dtp시간a24.Checked Then
                    dtp시간a24.Checked = False
                    dtp시간b24.Checked = False
                    dtp시간c24.Checked = False
                    dtp시간d24.Checked = False
                    dtp시간e24.Checked = False
                Else
                    dtp시간a24.Checked = True
                    dtp시간b24.Checked = True
                    dtp시간c24.Checked = True
                    dtp시간d24.Checked = True
                    dtp시간e24.Checked = True

                End If

            ' Example for row 25: with dtp시간a25 on and dtp시간c25 off, the If branch runs, so all
            ' five end up off, including dtp시간c25, which was already off.
            Case "btnDChk25"
                If dtp시간a25.Checked Then
                    dtp시간a25.Checked = False
                    dtp시간b25.Checked = False
                    dtp시간c25.Checked = False
                    dtp시간d25.Checked = False
                    dtp시간e25.Checked = False
                Else
                    dtp시간a25.Checked = True
                    dtp시간b25.Checked = True
                    dtp시간c25.Checked = True
                    dtp시간d25.Checked = True
                    dtp시간e25.Checked = True

                End If
            Case "btnDChk26"
                If dtp시간a26.Checked Then
                    dtp시간a26.Checked = False
                    dtp시간b26.Checked = False
                    dtp시간c26.Checked = False
                    dtp시간d26.Checked = False
                    dtp시간e26.Checked = False
                Else
                    dtp시간a26.Checked = True
                    dtp시간b26.Checked = True
                    dtp시간c26.Checked = True
                    dtp시간d26.Checked = True
                    dtp시간e26.Checked = True

                End If
            Case "btnDChk27"
                If dtp시간a27.Checked Then
                    dtp시간a27.Checked = False
                    dtp시간b27.Checked = False
                    dtp시간c27.Checked = False
                    dtp시간d27.Checked = False
                    dtp시간e27.Checked = False
                Else
                    dtp시간a27.Checked = True
                    dtp시간b27.Checked = True
                    dtp시간c27.Checked = True
                    dtp시간d27.Checked = True
                    dtp시간e27.Checked = True

                End If
            Case "btnDChk28"
                If dtp시간a28.Checked Then
                    dtp시간a28.Checked = False
                    dtp시간b28.Checked = False
                    dtp시간c28.Checked = False
                    dtp시간d28.Checked = False
                    dtp시간e28.Checked = False
                Else
                    dtp시간a28.Checked = True
                    dtp시간b28.Checked = True
                    dtp시간c28.Checked = True
                    dtp시간d28.Checked = True
                    dtp시간e28.Checked = True

                End If
            Case "btnDChk29"
                If dtp시간a29.Checked Then
                    dtp시간a29.Checked = False
                    dtp시간b29.Checked = False
                    dtp시간c29.Checked = False
                    dtp시간d29.Checked = False
                    dtp시간e29.Checked = False
                Else
                    dtp시간a29.Checked = True
                    dtp시간b29.Checked = True
                    dtp시간c29.Checked = True
                    dtp시간d29.Checked = True
                    dtp시간e29.Checked = True

                End If
            ' Like the day toggle, this changes neither chk사용30 nor the day boxes of row 30; only
            ' its five pickers are switched.
            Case "btnDChk30"
                If dtp시간a30.Checked Then
                    dtp시간a30.Checked = False
                    dtp시간b30.Checked = False
                    dtp시간c30.Checked = False
                    dtp시간d30.Checked = False
                    dtp시간e30.Checked = False
                Else
                    dtp시간a30.Checked = True
                    dtp시간b30.Checked = True
                    dtp시간c30.Checked = True
                    dtp시간d30.Checked = True
                    dtp시간e30.Checked = True

                End If
            Case "btnDChk31"
                If dtp시간a31.Checked Then
                    dtp시간a31.Checked = False
                    dtp시간b31.Checked = False
                    dtp시간c31.Checked = False
                    dtp시간d31.Checked = False
                    dtp시간e31.Checked = False
                Else
                    dtp시간a31.Checked = True
                    dtp시간b31.Checked = True
                    dtp시간c31.Checked = True
                    dtp시간d31.Checked = True
                    dtp시간e31.Checked = True

                End If
            Case "btnDChk32"
                If dtp시간a32.Checked Then
                    dtp시간a32.Checked = False
                    dtp시간b32.Checked = False
                    dtp시간c32.Checked = False
                    dtp시간d32.Checked = False
                    dtp시간e32.Checked = False
                Else
                    dtp시간a32.Checked = True
                    dtp시간b32.Checked = True
                    dtp시간c32.Checked = True
                    dtp시간d32.Checked = True
                    dtp시간e32.Checked = True

                End If

            Case "btnDChk33"
                If dtp시간a33.Checked Then
                    dtp시간a33.Checked = False
                    dtp시간b33.Checked = False
                    dtp시간c33.Checked = False
                    dtp시간d33.Checked = False
                    dtp시간e33.Checked = False
                Else
                    dtp시간a33.Checked = True
                    dtp시간b33.Checked = True
                    dtp시간c33.Checked = True
                    dtp시간d33.Checked = True
                    dtp시간e33.Checked = True

                End If
            ' Row 34 ends the list. A button in the Handles list only has an effect when its Name
            ' matches one of these Case strings.
            Case "btnDChk34"
                If dtp시간a34.Checked Then
                    dtp시간a34.Checked = False
                    dtp시간b34.Checked = False
                    dtp시간c34.Checked = False
                    dtp시간d34.Checked = False
                    dtp시간e34.Checked = False
                Else
                    dtp시간a34.Checked = True
                    dtp시간b34.Checked = True
                    dtp시간c34.Checked = True
                    dtp시간d34.Checked = True
                    dtp시간e34.Checked = True

                End If
        End Select
    End Sub
#End Region

#Region "[[----TabControl 체크박스 설정 Tab 명칭에 입력.----]]"
    ''' <summary>
    ''' Shared by the use boxes chk사용1 to chk사용17. Whichever box changed, the handler recounts the
    ''' first page from zero instead of adding or subtracting one, so the caption always reflects
    ''' the current states. The same CheckedChanged events are also handled by the
    ''' txt내용N_TextChanged handlers below, so one click both updates the caption and sets the row's
    ''' Sujung_Plag element.
    ''' </summary>
    Private Sub chk사용1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk사용3.CheckedChanged, chk사용1.CheckedChanged, chk사용2.CheckedChanged, chk사용4.CheckedChanged, chk사용5.CheckedChanged, chk사용6.CheckedChanged, chk사용7.CheckedChanged, chk사용8.CheckedChanged, chk사용9.CheckedChanged, chk사용10.CheckedChanged, chk사용11.CheckedChanged, chk사용12.CheckedChanged, chk사용13.CheckedChanged, chk사용14.CheckedChanged, chk사용15.CheckedChanged, chk사용16.CheckedChanged, chk사용17.CheckedChanged
        Dim ctrl As System.Windows.Forms.Control
        Dim chx As CheckBox
        ' Int16 is enough because the count can be no larger than the number of check boxes on the
        ' page.
        Dim i As Int16 = 0

        ' Only the direct children of the first tab page are walked. A check box placed inside a
        ' panel or group box on that page belongs to that container's Controls, so it is not
        ' counted.
        For Each ctrl In Me.TabControl1.TabPages(0).Controls
            If TypeOf ctrl Is CheckBox Then
                chx = CType(ctrl, CheckBox)
                ' A box is counted by the first character of its Tag, not by its name: every
                ' direct check box on the page whose Tag starts with "1" and is checked adds one,
                ' whether or not it is a chk사용 box. Tag is an Object, so passing it to Left relies
                ' on implicit conversion to String.
                If Microsoft.VisualBasic.Left(chx.Tag, 1) = "1" Then
                    If chx.Checked = True Then
                        i = i + 1
                    End If
                End If
            End If
        Next
        ' The denominator 17 is a literal and is not derived from the boxes counted, so adding or
        ' removing counted boxes on this page needs this text changed too. Example: if the only
        ' tagged boxes that are checked are chk사용2 and chk사용5, i ends at 2 and the caption shows
        ' 2/17, keeping the literal's leading and trailing spaces.
        TabPage1.Text = " 알람1 (설정된 알람 항목 : " & i & "/17)     "
    End Sub


    ''' <summary>
    ''' Counterpart for chk사용18 to chk사용34. It counts the page at index 1 and matches Tag values
    ''' starting with "9" instead of "1", so both the page index and the tag prefix must agree with
    ''' how those boxes are set up, or the count comes out short.
    ''' </summary>
    Private Sub chk사용18_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk사용18.CheckedChanged, chk사용19.CheckedChanged, chk사용20.CheckedChanged, chk사용21.CheckedChanged, chk사용22.CheckedChanged, chk사용23.CheckedChanged, chk사용24.CheckedChanged, chk사용25.CheckedChanged, chk사용26.CheckedChanged, chk사용27.CheckedChanged, chk사용28.CheckedChanged, chk사용29.CheckedChanged, chk사용30.CheckedChanged, chk사용31.CheckedChanged, chk사용32.CheckedChanged, chk사용33.CheckedChanged, chk사용34.CheckedChanged
        Dim ctrl As System.Windows.Forms.Control
        Dim chx As CheckBox
        Dim i As Int16 = 0

        ' As on the first page, only the direct children of TabPages(1) are examined, and i starts
        ' again at 0 on every call.
        For Each ctrl In Me.TabControl1.TabPages(1).Controls
            If TypeOf ctrl Is CheckBox Then
                chx = CType(ctrl, CheckBox)
                ' A check box on this page whose Tag starts with "1" is skipped here. The
                ' first-page handler only walks TabPages(0), so such a box is not counted by
                ' either handler.
                If Microsoft.VisualBasic.Left(chx.Tag, 1) = "9" Then
                    If chx.Checked = True Then
                        i = i + 1
                    End If
                End If
            End If
        Next
        ' The count comes from TabPages(1) by index, but the caption is written to the TabPage2
        ' field. The two refer to the same page only while TabPage2 stays at index 1 of
        ' TabControl1.
        TabPage2.Text = " 알람2 (설정된 알람 항목 : " & i & "/17)     "
    End Sub
#End Region

#Region "[[----소리설정 메시지 입력----]]"

    ''' <summary>
    ''' One click handler for all 34 sound buttons, rows 1 to 34. It opens frmLink with this form as
    ''' owner, the fixed text "매일알람" and the clicked button itself, so the dialog receives the
    ''' button object rather than a row number.
    ''' </summary>
    Private Sub btn소리1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        btn소리1.Click, btn소리2.Click, btn소리3.Click, btn소리4.Click, btn소리5.Click, btn소리6.Click, btn소리7.Click, btn소리8.Click, btn소리9.Click, _
        btn소리10.Click, btn소리11.Click, btn소리12.Click, btn소리13.Click, btn소리14.Click, btn소리15.Click, btn소리16.Click, btn소리17.Click, btn소리18.Click, btn소리19.Click, btn소리20.Click, btn소리21.Click, btn소리22.Click, btn소리23.Click, btn소리24.Click, btn소리25.Click, btn소리26.Click, btn소리27.Click, btn소리28.Click, btn소리29.Click, btn소리30.Click, btn소리31.Click, btn소리32.Click, btn소리33.Click, btn소리34.Click

        Dim btn As Button = sender
        Dim t_num As String = Mid(CType(sender, Button).Tag, 2, 2)
        ' Each btn소리N.TextChanged is also handled by the matching txt내용N_TextChanged, so if the
        ' button's Text changes while the dialog is open or after it closes, that row's
        ' Sujung_Plag element is set.
        Call frmLink.ShowDialog(Me, "매일알람", sender)
    End Sub

    ''' <summary>
    ''' Clicking the body of the second tab page sets Page2Click. TabControl1_Click sets the same
    ''' field for clicks on the tab header, so between the two handlers, a mouse click on either the
    ''' header or the page area sets it.
    ''' </summary>
    Private Sub TabPage2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage2.Click
        Page2Click = True
    End Sub

    ''' <summary>
    ''' One handler per row. Each wires fifteen change events of row N (the use box, seven day
    ''' boxes, the text box, the five pickers' ValueChanged and the sound button's TextChanged) to
    ''' one assignment of Sujung_Plag(N - 1). The index is zero-based, so row 1 writes element 0.
    ''' </summary>
    Private Sub txt내용1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk사용1.CheckedChanged, chk일1.CheckedChanged, chk월1.CheckedChanged, chk화1.CheckedChanged, chk수1.CheckedChanged, chk목1.CheckedChanged, chk금1.CheckedChanged, chk토1.CheckedChanged, txt내용1.TextChanged, dtp시간a1.ValueChanged, dtp시간b1.ValueChanged, dtp시간c1.ValueChanged, dtp시간d1.ValueChanged, dtp시간e1.ValueChanged, btn소리1.TextChanged
        ' The flags are only raised, never lowered, in this code. Any change counts, including one
        ' made by code such as the toggle buttons, so a row is flagged even if its values end up
        ' as they were.
        Sujung_Plag(0) = True
    End Sub
    Private Sub txt내용2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk사용2.CheckedChanged, chk일2.CheckedChanged, chk월2.CheckedChanged, chk화2.CheckedChanged, chk수2.CheckedChanged, chk목2.CheckedChanged, chk금2.CheckedChanged, chk토2.CheckedChanged, txt내용2.TextChanged, dtp시간a2.ValueChanged, dtp시간b2.ValueChanged, dtp시간c2.ValueChanged, dtp시간d2.ValueChanged, dtp시간e2.ValueChanged, btn소리2.TextChanged
        Sujung_Plag(1) = True
    End Sub
    Private Sub txt내용3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk사용3.CheckedChanged, chk일3.CheckedChanged, chk월3.CheckedChanged, chk화3.CheckedChanged, chk수3.CheckedChanged, chk목3.CheckedChanged, chk금3.CheckedChanged, chk토3.CheckedChanged, txt내용3.TextChanged, dtp시간a3.ValueChanged, dtp시간b3.ValueChanged, dtp시간c3.ValueChanged, dtp시간d3.ValueChanged, dtp시간e3.ValueChanged, btn소리3.TextChanged
        Sujung_Plag(2) = True
    End Sub
    Private Sub txt내용4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk사용4.CheckedChanged, chk일4.CheckedChanged, chk월4.CheckedChanged, chk화4.CheckedChanged, chk수4.CheckedChanged, chk목4.CheckedChanged, chk금4.CheckedChanged, chk토4.CheckedChanged, txt내용4.TextChanged, dtp시간a4.ValueChanged, dtp시간b4.ValueChanged, dtp시간c4.ValueChanged, dtp시간d4.ValueChanged, dtp시간e4.ValueChanged, btn소리4.TextChanged
        Sujung_Plag(3) = True
    End Sub
    Private Sub txt내용5_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk사용5.CheckedChanged, chk일5.CheckedChanged, chk월5.CheckedChanged, chk화5.CheckedChanged, chk수5.CheckedChanged, chk목5.CheckedChanged, chk금5.CheckedChanged, chk토5.CheckedChanged, txt내용5.TextChanged, dtp시간a5.ValueChanged, dtp시간b5.ValueChanged, dtp시간c5.ValueChanged, dtp시간d5.ValueChanged, dtp시간e5.ValueChanged, btn소리5.TextChanged
        Sujung_Plag(4) = True
    End Sub
    Private Sub txt내용6_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk사용6.CheckedChanged, chk일6.CheckedChanged, chk월6.CheckedChanged, chk화6.CheckedChanged, chk수6.CheckedChanged, chk목6.CheckedChanged, chk금6.CheckedChanged, chk토6.CheckedChanged, txt내용6.TextChanged, dtp시간a6.ValueChanged, dtp시간b6.ValueChanged, dtp시간c6.ValueChanged, dtp시간d6.ValueChanged, dtp시간e6.ValueChanged, btn소리6.TextChanged
        Sujung_Plag(5) = True
    End Sub
    Private Sub txt내용7_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk사용7.CheckedChanged, chk일7.CheckedChanged, chk월7.CheckedChanged, chk화7.CheckedChanged, chk수7.CheckedChanged, chk목7.CheckedChanged, chk금7.CheckedChanged, chk토7.CheckedChanged, txt내용7.TextChanged, dtp시간a7.ValueChanged, dtp시간b7.ValueChanged, dtp시간c7.ValueChanged, dtp시간d7.ValueChanged, dtp시간e7.ValueChanged, btn소리7.TextChanged
        Sujung_Plag(6) = True
    End Sub
    Private Sub txt내용8_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk사용8.CheckedChanged, chk일8.CheckedChanged, chk월8.CheckedChanged, chk화8.CheckedChanged, chk수8.CheckedChanged, chk목8.CheckedChanged, chk금8.CheckedChanged, chk토8.CheckedChanged, txt내용8.TextChanged, dtp시간a8.ValueChanged, dtp시간b8.ValueChanged, dtp시간c8.ValueChanged, dtp시간d8.ValueChanged, dtp시간e8.ValueChanged, btn소리8.TextChanged
        Sujung_Plag(7) = True
    End Sub
    Private Sub txt내용9_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk사용9.CheckedChanged, chk일9.CheckedChanged, chk월9.CheckedChanged, chk화9.CheckedChanged, chk수9.CheckedChanged, chk목9.CheckedChanged, chk금9.CheckedChanged, chk토9.CheckedChanged, txt내용9.TextChanged, dtp시간a9.ValueChanged, dtp시간b9.ValueChanged, dtp시간c9.ValueChanged, dtp시간d9.ValueChanged, dtp시간e9.ValueChanged, btn소리9.TextChanged
        Sujung_Plag(8) = True
    End Sub
    Private Sub txt내용10_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk사용10.CheckedChanged, chk일10.CheckedChanged, chk월10.CheckedChanged, chk화10.CheckedChanged, chk수10.CheckedChanged, chk목10.CheckedChanged, chk금10.CheckedChanged, chk토10.CheckedChanged, txt내용10.TextChanged, dtp시간a10.ValueChanged, dtp시간b10.ValueChanged, dtp시간c10.ValueChanged, dtp시간d10.ValueChanged, dtp시간e10.ValueChanged, btn소리10.TextChanged
        Sujung_Plag(9) = True
    End Sub
    Private Sub txt내용11_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk사용11.CheckedChanged, chk일11.CheckedChanged, chk월11.CheckedChanged, chk화11.CheckedChanged, chk수11.CheckedChanged, chk목11.CheckedChanged, chk금11.CheckedChanged, chk토11.CheckedChanged, txt내용11.TextChanged, dtp시간a11.ValueChanged, dtp시간b11.ValueChanged, dtp시간c11.ValueChanged, dtp시간d11.ValueChanged, dtp시간e11.ValueChanged, btn소리11.TextChanged
        Sujung_Plag(10) = True
    End Sub
    Private Sub txt내용12_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk사용12.CheckedChanged, chk일12.CheckedChanged, chk월12.CheckedChanged, chk화12.CheckedChanged, chk수12.CheckedChanged, chk목12.CheckedChanged, chk금12.CheckedChanged, chk토12.CheckedChanged, txt내용12.TextChanged, dtp시간a12.ValueChanged, dtp시간b12.ValueChanged, dtp시간c12.ValueChanged, dtp시간d12.ValueChanged, dtp시간e12.ValueChanged, btn소리12.TextChanged
        Sujung_Plag(11) = True
    End Sub
    Private Sub txt내용13_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk사용13.CheckedChanged, chk일13.CheckedChanged, chk월13.CheckedChanged, chk화13.CheckedChanged, chk수13.CheckedChanged, chk목13.CheckedChanged, chk금13.CheckedChanged, chk토13.CheckedChanged, txt내용13.TextChanged, dtp시간a13.ValueChanged, dtp시간b13.ValueChanged, dtp시간c13.ValueChanged, dtp시간d13.ValueChanged, dtp시간e13.ValueChanged, btn소리13.TextChanged
        Sujung_Plag(12) = True
    End Sub
    Private Sub txt내용14_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk사용14.CheckedChanged, chk일14.CheckedChanged, chk월14.CheckedChanged, chk화14.CheckedChanged, chk수14.CheckedChanged, chk목14.CheckedChanged, chk금14.CheckedChanged, chk토14.CheckedChanged, txt내용14.TextChanged, dtp시간a14.ValueChanged, dtp시간b14.ValueChanged, dtp시간c14.ValueChanged, dtp시간d14.ValueChanged, dtp시간e14.ValueChanged, btn소리14.TextChanged
        Sujung_Plag(13) = True
    End Sub
    Private Sub txt내용15_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk사용15.CheckedChanged, chk일15.CheckedChanged, chk월15.CheckedChanged, chk화15.CheckedChanged, chk수15.CheckedChanged, chk목15.CheckedChanged, chk금15.CheckedChanged, chk토15.CheckedChanged, txt내용15.TextChanged, dtp시간a15.ValueChanged, dtp시간b15.ValueChanged, dtp시간c15.ValueChanged, dtp시간d15.ValueChanged, dtp시간e15.ValueChanged, btn소리15.TextChanged
        Sujung_Plag(14) = True
    End Sub
    Private Sub txt내용16_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk사용16.CheckedChanged, chk일16.CheckedChanged, chk월16.CheckedChanged, chk화16.CheckedChanged, chk수16.CheckedChanged, chk목16.CheckedChanged, chk금16.CheckedChanged, chk토16.CheckedChanged, txt내용16.TextChanged, dtp시간a16.ValueChanged, dtp시간b16.ValueChanged, dtp시간c16.ValueChanged, dtp시간d16.ValueChanged, dtp시간e16.ValueChanged, btn소리16.TextChanged
        Sujung_Plag(15) = True
    End Sub
    Private Sub txt내용17_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk사용17.CheckedChanged, chk일17.CheckedChanged, chk월17.CheckedChanged, chk화17.CheckedChanged, chk수17.CheckedChanged, chk목17.CheckedChanged, chk금17.CheckedChanged, chk토17.CheckedChanged, txt내용17.TextChanged, dtp시간a17.ValueChanged, dtp시간b17.ValueChanged, dtp시간c17.ValueChanged, dtp시간d17.ValueChanged, dtp시간e17.ValueChanged, btn소리17.TextChanged
        Sujung_Plag(16) = True
    End Sub

    ''' <summary>
    ''' The day boxes and pickers of rows 18 to 34 are also switched by the btnYChk and btnDChk
    ''' buttons above. Each control those buttons actually change comes through this handler, so one
    ''' toggle click flags the row.
    ''' </summary>
    Private Sub txt내용18_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk사용18.CheckedChanged, chk일18.CheckedChanged, chk월18.CheckedChanged, chk화18.CheckedChanged, chk수18.CheckedChanged, chk목18.CheckedChanged, chk금18.CheckedChanged, chk토18.CheckedChanged, txt내용18.TextChanged, dtp시간a18.ValueChanged, dtp시간b18.ValueChanged, dtp시간c18.ValueChanged, dtp시간d18.ValueChanged, dtp시간e18.ValueChanged, btn소리18.TextChanged
        ' Row 18 writes element 17, one below its row number, like every row.
        Sujung_Plag(17) = True
    End Sub
    Private Sub txt내용19_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk사용19.CheckedChanged, chk일19.CheckedChanged, chk월19.CheckedChanged, chk화19.CheckedChanged, chk수19.CheckedChanged, chk목19.CheckedChanged, chk금19.CheckedChanged, chk토19.CheckedChanged, txt내용19.TextChanged, dtp시간a19.ValueChanged, dtp시간b19.ValueChanged, dtp시간c19.ValueChanged, dtp시간d19.ValueChanged, dtp시간e19.ValueChanged, btn소리19.TextChanged
        Sujung_Plag(18) = True
    End Sub
    Private Sub txt내용20_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk사용20.CheckedChanged, chk일20.CheckedChanged, chk월20.CheckedChanged, chk화20.CheckedChanged, chk수20.CheckedChanged, chk목20.CheckedChanged, chk금20.CheckedChanged, chk토20.CheckedChanged, txt내용20.TextChanged, dtp시간a20.ValueChanged, dtp시간b20.ValueChanged, dtp시간c20.ValueChanged, dtp시간d20.ValueChanged, dtp시간e20.ValueChanged, btn소리20.TextChanged
        Sujung_Plag(19) = True
    End Sub
    Private Sub txt내용21_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk사용21.CheckedChanged, chk일21.CheckedChanged, chk월21.CheckedChanged, chk화21.CheckedChanged, chk수21.CheckedChanged, chk목21.CheckedChanged, chk금21.CheckedChanged, chk토21.CheckedChanged, txt내용21.TextChanged, dtp시간a21.ValueChanged, dtp시간b21.ValueChanged, dtp시간c21.ValueChanged, dtp시간d21.ValueChanged, dtp시간e21.ValueChanged, btn소리21.TextChanged
        Sujung_Plag(20) = True
    End Sub
    Private Sub txt내용22_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk사용22.CheckedChanged, chk일22.CheckedChanged, chk월22.CheckedChanged, chk화22.CheckedChanged, chk수22.CheckedChanged, chk목22.CheckedChanged, chk금22.CheckedChanged, chk토22.CheckedChanged, txt내용22.TextChanged, dtp시간a22.ValueChanged, dtp시간b22.ValueChanged, dtp시간c22.ValueChanged, dtp시간d22.ValueChanged, dtp시간e22.ValueChanged, btn소리22.TextChanged
        Sujung_Plag(21) = True
    End Sub
    Private Sub txt내용23_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk사용23.CheckedChanged, chk일23.CheckedChanged, chk월23.CheckedChanged, chk화23.CheckedChanged, chk수23.CheckedChanged, chk목23.CheckedChanged, chk금23.CheckedChanged, chk토23.CheckedChanged, txt내용23.TextChanged, dtp시간a23.ValueChanged, dtp시간b23.ValueChanged, dtp시간c23.ValueChanged, dtp시간d23.ValueChanged, dtp시간e23.ValueChanged, btn소리23.TextChanged
        Sujung_Plag(22) = True
    End Sub
    Private Sub txt내용24_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk사용24.CheckedChanged, chk일24.CheckedChanged, chk월24.CheckedChanged, chk화24.CheckedChanged, chk수24.CheckedChanged, chk목24.CheckedChanged, chk금24.CheckedChanged, chk토24.CheckedChanged, txt내용24.TextChanged, dtp시간a24.ValueChanged, dtp시간b24.ValueChanged, dtp시간c24.ValueChanged, dtp시간d24.ValueChanged, dtp시간e24.ValueChanged, btn소리24.TextChanged
        Sujung_Plag(23) = True
    End Sub
    Private Sub txt내용25_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk사용25.CheckedChanged, chk일25.CheckedChanged, chk월25.CheckedChanged, chk화25.CheckedChanged, chk수25.CheckedChanged, chk목25.CheckedChanged, chk금25.CheckedChanged, chk토25.CheckedChanged, txt내용25.TextChanged, dtp시간a25.ValueChanged, dtp시간b25.ValueChanged, dtp시간c25.ValueChanged, dtp시간d25.ValueChanged, dtp시간e25.ValueChanged, btn소리25.TextChanged
        Sujung_Plag(24) = True
    End Sub
    Private Sub txt내용26_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk사용26.CheckedChanged, chk일26.CheckedChanged, chk월26.CheckedChanged, chk화26.CheckedChanged, chk수26.CheckedChanged, chk목26.CheckedChanged, chk금26.CheckedChanged, chk토26.CheckedChanged, txt내용26.TextChanged, dtp시간a26.ValueChanged, dtp시간b26.ValueChanged, dtp시간c26.ValueChanged, dtp시간d26.ValueChanged, dtp시간e26.ValueChanged, btn소리26.TextChanged
        Sujung_Plag(25) = True
    End Sub
    Private Sub txt내용27_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk사용27.CheckedChanged, chk일27.CheckedChanged, chk월27.CheckedChanged, chk화27.CheckedChanged, chk수27.CheckedChanged, chk목27.CheckedChanged, chk금27.CheckedChanged, chk토27.CheckedChanged, txt내용27.TextChanged, dtp시간a27.ValueChanged, dtp시간b27.ValueChanged, dtp시간c27.ValueChanged, dtp시간d27.ValueChanged, dtp시간e27.ValueChanged, btn소리27.TextChanged
        Sujung_Plag(26) = True
    End Sub
    Private Sub txt내용28_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk사용28.CheckedChanged, chk일28.CheckedChanged, chk월28.CheckedChanged, chk화28.CheckedChanged, chk수28.CheckedChanged, chk목28.CheckedChanged, chk금28.CheckedChanged, chk토28.CheckedChanged, txt내용28.TextChanged, dtp시간a28.ValueChanged, dtp시간b28.ValueChanged, dtp시간c28.ValueChanged, dtp시간d28.ValueChanged, dtp시간e28.ValueChanged, btn소리28.TextChanged
        Sujung_Plag(27) = True
    End Sub
    Private Sub txt내용29_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk사용29.CheckedChanged, chk일29.CheckedChanged, chk월29.CheckedChanged, chk화29.CheckedChanged, chk수29.CheckedChanged, chk목29.CheckedChanged, chk금29.CheckedChanged, chk토29.CheckedChanged, txt내용29.TextChanged, dtp시간a29.ValueChanged, dtp시간b29.ValueChanged, dtp시간c29.ValueChanged, dtp시간d29.ValueChanged, dtp시간e29.ValueChanged, btn소리29.TextChanged
        Sujung_Plag(28) = True
    End Sub
    Private Sub txt내용30_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk사용30.CheckedChanged, chk일30.CheckedChanged, chk월30.CheckedChanged, chk화30.CheckedChanged, chk수30.CheckedChanged, chk목30.CheckedChanged, chk금30.CheckedChanged, chk토30.CheckedChanged, txt내용30.TextChanged, dtp시간a30.ValueChanged, dtp시간b30.ValueChanged, dtp시간c30.ValueChanged, dtp시간d30.ValueChanged, dtp시간e30.ValueChanged, btn소리30.TextChanged
        Sujung_Plag(29) = True
    End Sub
    Private Sub txt내용31_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk사용31.CheckedChanged, chk일31.CheckedChanged, chk월31.CheckedChanged, chk화31.CheckedChanged, chk수31.CheckedChanged, chk목31.CheckedChanged, chk금31.CheckedChanged, chk토31.CheckedChanged, txt내용31.TextChanged, dtp시간a31.ValueChanged, dtp시간b31.ValueChanged, dtp시간c31.ValueChanged, dtp시간d31.ValueChanged, dtp시간e31.ValueChanged, btn소리31.TextChanged
        Sujung_Plag(30) = True
    End Sub
    Private Sub txt내용32_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk사용32.CheckedChanged, chk일32.CheckedChanged, chk월32.CheckedChanged, chk화32.CheckedChanged, chk수32.CheckedChanged, chk목32.CheckedChanged, chk금32.CheckedChanged, chk토32.CheckedChanged, txt내용32.TextChanged, dtp시간a32.ValueChanged, dtp시간b32.ValueChanged, dtp시간c32.ValueChanged, dtp시간d32.ValueChanged, dtp시간e32.ValueChanged, btn소리32.TextChanged
        Sujung_Plag(31) = True
    End Sub
    Private Sub txt내용33_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk사용33.CheckedChanged, chk일33.CheckedChanged, chk월33.CheckedChanged, chk화33.CheckedChanged, chk수33.CheckedChanged, chk목33.CheckedChanged, chk금33.CheckedChanged, chk토33.CheckedChanged, txt내용33.TextChanged, dtp시간a33.ValueChanged, dtp시간b33.ValueChanged, dtp시간c33.ValueChanged, dtp시간d33.ValueChanged, dtp시간e33.ValueChanged, btn소리33.TextChanged
        Sujung_Plag(32) = True
    End Sub
    ''' <summary>
    ''' Row 34 writes element 33, the highest index used here, so Sujung_Plag needs at least 34
    ''' elements or an edit to row 34 throws IndexOutOfRangeException.
    ''' </summary>
    Private Sub txt내용34_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk사용34.CheckedChanged, chk일34.CheckedChanged, chk월34.CheckedChanged, chk화34.CheckedChanged, chk수34.CheckedChanged, chk목34.CheckedChanged, chk금34.CheckedChanged, chk토34.CheckedChanged, txt내용34.TextChanged, dtp시간a34.ValueChanged, dtp시간b34.ValueChanged, dtp시간c34.ValueChanged, dtp시간d34.ValueChanged, dtp시간e34.ValueChanged, btn소리34.TextChanged
        Sujung_Plag(33) = True
    End Sub

#End Region

    ''' <summary>
    ''' Handles mouse clicks on the tab strip. The clicked tab is already selected by the time Click
    ''' is raised, so SelectedIndex is 1 when the second tab is clicked, including when it was
    ''' already showing. Switching tabs without the mouse raises no Click and leaves Page2Click
    ''' unchanged.
    ''' </summary>
    Private Sub TabControl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.Click
        If TabControl1.SelectedIndex = 1 Then
            ' Clicking the tab at index 0 does not clear Page2Click. Once set, it stays True as
            ' far as this code is concerned.
            Page2Click = True
        End If
    End Sub

End Class
