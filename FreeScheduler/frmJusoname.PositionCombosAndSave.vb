' Position codes are loaded into the layout combo boxes, and the item names typed into the panel's
' text boxes are checked before they are saved. frm이동콤보Add fills 23 combo boxes with one identical
' list of 30 entries, so a given index means the same slot in every box. btnSave_Click compares
' every pair of text boxes directly inside Panel1. It calls Save이름색깔 and closes the form only when
' no two boxes hold the same text. A duplicate shows a message and leaves the form open with
' nothing saved.
Imports System.Data.OleDb

Partial Public Class frmJusoname
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the choices for every field combo box in a fixed order: "숨김" at index 0, then "1-1"
    ''' to "5-1" at indexes 1 to 5, then "-1" and "-2" pairs for rows 6 to 17. Items.Add appends, so
    ''' calling this a second time on the same form would double each list. The caller should run it
    ''' once, before any code reads or sets the combo boxes.
    ''' </summary>
    Private Sub frm이동콤보Add()
        Dim I As Short

        ' Each With block below repeats the same 30 adds on a different combo box, so the index of
        ' each code matches across all the boxes. A change to the list has to be made in every
        ' block to keep them aligned.
        With cmb그룹
            .Items.Add("숨김")
            .Items.Add("1-1")
            .Items.Add("2-1")
            .Items.Add("3-1")
            .Items.Add("4-1")
            .Items.Add("5-1")

            ' Rows 6 to 17 get two entries each, giving 24 items. Row I's "-1" lands at index
            ' 2*I-6; for example, I = 6 gives "6-1" at 6 and "6-2" at 7, and I = 17 gives "17-1"
            ' at 28 and "17-2" at 29.
            For I = 6 To 17
                .Items.Add(I & "-1")
                .Items.Add(I & "-2")
            Next
        End With

        With cmb성명
            .Items.Add("숨김")
            .Items.Add("1-1")
            .Items.Add("2-1")
            .Items.Add("3-1")
            .Items.Add("4-1")
            .Items.Add("5-1")

            For I = 6 To 17
                .Items.Add(I & "-1")
                .Items.Add(I & "-2")
            Next
        End With

        With cmb직책
            .Items.Add("숨김")
            .Items.Add("1-1")
            .Items.Add("2-1")
            .Items.Add("3-1")
            .Items.Add("4-1")
            .Items.Add("5-1")

            For I = 6 To 17
                .Items.Add(I & "-1")
                .Items.Add(I & "-2")
            Next
        End With

        With cmb회사명
            .Items.Add("숨김")
            .Items.Add("1-1")
            .Items.Add("2-1")
            .Items.Add("3-1")
            .Items.Add("4-1")
            .Items.Add("5-1")

            For I = 6 To 17
                .Items.Add(I & "-1")
                .Items.Add(I & "-2")
            Next
        End With

        With cmb부서
            .Items.Add("숨김")
            .Items.Add("1-1")
            .Items.Add("2-1")
            .Items.Add("3-1")
            .Items.Add("4-1")
            .Items.Add("5-1")

            For I = 6 To 17
                .Items.Add(I & "-1")
                .Items.Add(I & "-2")
            Next
        End With

        With cmb회사전화
            .Items.Add("숨김")
            .Items.Add("1-1")
            .Items.Add("2-1")
            .Items.Add("3-1")
            .Items.Add("4-1")
            .Items.Add("5-1")

            For I = 6 To 17
                .Items.Add(I & "-1")
                .Items.Add(I & "-2")
            Next
        End With

        With cmb자택전화
            .Items.Add("숨김")
            .Items.Add("1-1")
            .Items.Add("2-1")
            .Items.Add("3-1")
            .Items.Add("4-1")
            .Items.Add("5-1")

            For I = 6 To 17
                .Items.Add(I & "-1")
                .Items.Add(I & "-2")
            Next
        End With

        With cmb휴대폰
            .Items.Add("숨김")
            .Items.Add("1-1")
            .Items.Add("2-1")
            .Items.Add("3-1")
            .Items.Add("4-1")
            .Items.Add("5-1")

            For I = 6 To 17
                .Items.Add(I & "-1")
                .Items.Add(I & "-2")
            Next
        End With

        With cmb팩스
            .Items.Add("숨김")
            .Items.Add("1-1")
            .Items.Add("2-1")
            .Items.Add("3-1")
            .Items.Add("4-1")
            .Items.Add("5-1")

            For I = 6 To 17
                .Items.Add(I & "-1")
                .Items.Add(I & "-2")
            Next
        End With

        With cmb홈페이지
            .Items.Add("숨김")
            .Items.Add("1-1")
            .Items.Add("2-1")
            .Items.Add("3-1")
            .Items.Add("4-1")
            .Items.Add("5-1")

            For I = 6 To 17
                .Items.Add(I & "-1")
                .Items.Add(I & "-2")
            Next
        End With

        With cmb이메일
            .Items.Add("숨김")
            .Items.Add("1-1")
            .Items.Add("2-1")
            .Items.Add("3-1")
            .Items.Add("4-1")
            .Items.Add("5-1")

            For I = 6 To 17
                .Items.Add(I & "-1")
                .Items.Add(I & "-2")
            Next
        End With

        With cmb생일
            .Items.Add("숨김")
            .Items.Add("1-1")
            .Items.Add("2-1")
            .Items.Add("3-1")
            .Items.Add("4-1")
            .Items.Add("5-1")

            For I = 6 To 17
                .Items.Add(I & "-1")
                .Items.Add(I & "-2")
            Next
        End With

        With cmb기념일
            .Items.Add("숨김")
            .Items.Add("1-1")
            .Items.Add("2-1")
            .Items.Add("3-1")
            .Items.Add("4-1")
            .Items.Add("5-1")

            For I = 6 To 17
                .Items.Add(I & "-1")
                .Items.Add(I & "-2")
            Next
        End With

        With cmb우편
            .Items.Add("숨김")
            .Items.Add("1-1")
            .Items.Add("2-1")
            .Items.Add("3-1")
            .Items.Add("4-1")
            .Items.Add("5-1")

            For I = 6 To 17
                .Items.Add(I & "-1")
                .Items.Add(I & "-2")
            Next
        End With

        With cmb주소
            .Items.Add("숨김")
            .Items.Add("1-1")
            .Items.Add("2-1")
            .Items.Add("3-1")
            .Items.Add("4-1")
            .Items.Add("5-1")

            For I = 6 To 17
                .Items.Add(I & "-1")
                .Items.Add(I & "-2")
            Next
        End With

        ' cmb주소b gets the same list as cmb주소, so the two address boxes can be placed
        ' independently.
        With cmb주소b
            .Items.Add("숨김")
            .Items.Add("1-1")
            .Items.Add("2-1")
            .Items.Add("3-1")
            .Items.Add("4-1")
            .Items.Add("5-1")

            For I = 6 To 17
                .Items.Add(I & "-1")
                .Items.Add(I & "-2")
            Next
        End With

        With cmb라벨인쇄
            .Items.Add("숨김")
            .Items.Add("1-1")
            .Items.Add("2-1")
            .Items.Add("3-1")
            .Items.Add("4-1")
            .Items.Add("5-1")

            For I = 6 To 17
                .Items.Add(I & "-1")
                .Items.Add(I & "-2")
            Next
        End With

        ' The six 사용자 boxes follow the same pattern.
        With cmb사용자1
            .Items.Add("숨김")
            .Items.Add("1-1")
            .Items.Add("2-1")
            .Items.Add("3-1")
            .Items.Add("4-1")
            .Items.Add("5-1")

            For I = 6 To 17
                .Items.Add(I & "-1")
                .Items.Add(I & "-2")
            Next
        End With

        With cmb사용자2
            .Items.Add("숨김")
            .Items.Add("1-1")
            .Items.Add("2-1")
            .Items.Add("3-1")
            .Items.Add("4-1")
            .Items.Add("5-1")

            For I = 6 To 17
                .Items.Add(I & "-1")
                .Items.Add(I & "-2")
            Next
        End With

        With cmb사용자3
            .Items.Add("숨김")
            .Items.Add("1-1")
            .Items.Add("2-1")
            .Items.Add("3-1")
            .Items.Add("4-1")
            .Items.Add("5-1")

            For I = 6 To 17
                .Items.Add(I & "-1")
                .Items.Add(I & "-2")
            Next
        End With

        With cmb사용자4
            .Items.Add("숨김")
            .Items.Add("1-1")
            .Items.Add("2-1")
            .Items.Add("3-1")
            .Items.Add("4-1")
            .Items.Add("5-1")

            For I = 6 To 17
                .Items.Add(I & "-1")
                .Items.Add(I & "-2")
            Next
        End With

        With cmb사용자5
            .Items.Add("숨김")
            .Items.Add("1-1")
            .Items.Add("2-1")
            .Items.Add("3-1")
            .Items.Add("4-1")
            .Items.Add("5-1")

            For I = 6 To 17
                .Items.Add(I & "-1")
                .Items.Add(I & "-2")
            Next
        End With

        With cmb사용자6
            .Items.Add("숨김")
            .Items.Add("1-1")
            .Items.Add("2-1")
            .Items.Add("3-1")
            .Items.Add("4-1")
            .Items.Add("5-1")

            For I = 6 To 17
                .Items.Add(I & "-1")
                .Items.Add(I & "-2")
            Next
        End With
    End Sub

#Region "- EVENT PROCEDURE"

    ''' <summary>
    ''' Closes without checking or saving anything typed into the panel.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ' #이름중복 방지하기
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        ' Only controls placed directly in Panel1 are examined. A text box inside a nested
        ' container in the panel is not part of the duplicate check.
        For Each c1 As Control In Panel1.Controls         ' 최초 콘트롤이 텍스트의 콘트롤인지 조사
            If TypeOf c1 Is TextBox Then                  ' 텍스트 콘트롤이면..
                ' The inner loop walks the same collection again, so each pair is tested twice.
                ' With n text boxes, this makes about n*n comparisons.
                For Each c2 As Control In Panel1.Controls
                    If TypeOf c2 Is TextBox Then
                        ' Comparing names skips the case where a box is compared with itself. Two
                        ' different boxes with equal Text count as a clash; for example, two boxes
                        ' that both read "전화" stop the save. The `And` operator evaluates both
                        ' sides, which has no effect here.
                        If c1.Name <> c2.Name And c1.Text = c2.Text Then
                            ' The message names the repeated text as found in the first box of the
                            ' clashing pair, in Panel1's control order.
                            MsgBox(c1.Text & "이라는 이름이 하나보다 많습니다." & vbCrLf & vbCrLf & _
                                   "항목 이름을 동일하게 할 수 없습니다.")
                            ' Leaves on the first clash, so the form stays open for the user to
                            ' edit and nothing is written.
                            Exit Sub
                        End If
                    End If
                Next
            End If

        Next
        ' Reached only after every pair has passed, so Save이름색깔 runs only when all the panel's
        ' text boxes hold distinct text.
        Save이름색깔()

        ' The form closes only after the save call returns. An exception thrown by the save would
        ' leave the form open.
        Me.Close()
    End Sub


#End Region


End Class
