''' <summary>
''' Runs a find and find-next search over a rich text box that belongs to another form. Show picks
''' the target box from a mode string and remembers the mode. btnFind_Click then searches that box,
''' selecting and scrolling to each match. The button caption holds the search state: the first
''' click searches from the start and switches the caption, and later clicks continue after the
''' current selection. Editing the search text resets the caption, so the next click starts again
''' from the beginning.
''' </summary>
Public Class frmMemoFind
    Inherits System.Windows.Forms.Form
    Dim SelRTextBox As RichTextBox
    Dim strGubun As String
    Public Overloads Sub Show(ByVal parent As IWin32Window, ByVal imGubun As String)
        strGubun = imGubun

        ' If the mode matches none of the three strings, the target box is left as it was.
        If imGubun = "일메모" Then
            SelRTextBox = My.Forms.frmDayMemo.txtMemo
        ElseIf imGubun = "일메모검색모드" Then
            SelRTextBox = My.Forms.frmDayMemo.txtMemoFind
        ElseIf imGubun = "메모관리" Then
            SelRTextBox = My.Forms.frmMemo.rtxtMemo
        End If

        MyBase.Show(parent)
    End Sub

    Public Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        Try
            If btnFind.Text = "찾기(&F)" Then
                Dim CompAttribute As CompareMethod

                ' Binary compares exact character codes, so case matters, while Text ignores case.
                If chkMatchCase.Checked = True Then
                    CompAttribute = CompareMethod.Binary
                Else
                    CompAttribute = CompareMethod.Text
                End If

                Dim nRead As Integer = InStr(1, SelRTextBox.Text, txtFindorReplace.Text, CompAttribute)

                If nRead = 0 Then
                    MessageBox.Show("찾을 문장 : " & txtFindorReplace.Text.ToString & " 이 발견되지 않았습니다.", "찾기", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                ' InStr counts from 1 but Select counts from 0, so finding "bc" in "abcabc"
                ' returns 2 and selects from index 1.
                SelRTextBox.Select(nRead - 1, txtFindorReplace.Text.Length)
                SelRTextBox.ScrollToCaret()
            Else
                Dim CompAttribute As CompareMethod

                Dim nRead As Integer
                ' Adding 1 turns the 0-based selection start into InStr's 1-based position, and
                ' adding 1 more moves past the current match's first character. With a match at
                ' index 1, the search resumes at position 3 and finds the next "bc" at 5.
                nRead = SelRTextBox.SelectionStart + 2

                If chkMatchCase.Checked = True Then
                    CompAttribute = CompareMethod.Binary
                Else
                    CompAttribute = CompareMethod.Text
                End If

                nRead = InStr(nRead, SelRTextBox.Text, txtFindorReplace.Text, CompAttribute)


                If nRead = 0 Then
                    MessageBox.Show("찾을 문장 : " & txtFindorReplace.Text.ToString & " 더 이상 발견되지 않았습니다.", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                SelRTextBox.Select(nRead - 1, txtFindorReplace.Text.Length)
                SelRTextBox.ScrollToCaret()
            End If
            ' Reached only after a match, so a failed first search keeps the next click searching
            ' from the start.
            btnFind.Text = "다음찾기(&F)"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try


    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub txtFindorReplace_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFindorReplace.TextChanged
        btnFind.Enabled = True
        ' The next click then searches the new text from the beginning.
        btnFind.Text = "찾기(&F)"
    End Sub

    Private Sub frmMemoFind_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
