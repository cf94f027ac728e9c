''' <summary>
''' A modal symbol picker: two tabbed grids are filled with fixed symbol sets, and the chosen text
''' is inserted into a text box on whichever form the caller names through the ShowDialog overload.
''' Double-clicking a cell or pressing the select button appends its symbol to txt선택, and OK inserts
''' either that text or the current cell's symbol. The last tab and the last cell of each grid are
''' written to the ini file as the user moves around, and restored when the form is shown. Frm_Load
''' keeps those writes off until the restore in Shown has finished.
''' </summary>
Public Class frmGiho
    ''' <summary>
    ''' Set by ShowDialog before the form opens and read by btnOk_Click to pick the target box; a
    ''' value matching none of its branches inserts nothing, but the form still closes.
    ''' </summary>
    Dim CallGubun As String
    ''' <summary>
    ''' Filling the grids in Load and positioning them in Shown both raise SelectionChanged; while
    ''' this is False those events only update the preview and do not overwrite the saved positions.
    ''' </summary>
    Dim Frm_Load As Boolean = False

    ''' <summary>
    ''' Shadows the base ShowDialog so callers must supply the target key; it is stored first
    ''' because the modal call blocks until the form closes.
    ''' </summary>
    Public Shadows Sub ShowDialog(ByVal parent As IWin32Window, ByVal imGubun As String)
        CallGubun = imGubun
        MyBase.ShowDialog(parent)
    End Sub

    Private Sub frmGiho_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
    End Sub

    Private Sub frmGiho_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub frmGiho_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With GrdGiho1
            .Rows.Clear()
            .ColumnCount = 12
            .Columns(0).Width = 20
            .Columns(1).Width = 20
            .Columns(2).Width = 20
            .Columns(3).Width = 20
            .Columns(4).Width = 20
            .Columns(5).Width = 20
            .Columns(6).Width = 20
            .Columns(7).Width = 20
            .Columns(8).Width = 20
            .Columns(9).Width = 20
            .Columns(10).Width = 20
            .Columns(11).Width = 20

            .Rows.Add("《", "》", "「", "」", "『", "』", "【", "】", "℃", "♂", "♀", "※")
            .Rows.Add("☆", "★", "○", "●", "◎", "◇", "◆", "□", "■", "△", "▲", "▽")
            .Rows.Add("▼", "→", "←", "↑", "↓", "↔", "◁", "◀", "▷", "▶", "♤", "♠")
            .Rows.Add("♡", "♥", "♧", "♣", "⊙", "◈", "▣", "◐", "◑", "▒", "▤", "▥")
            .Rows.Add("▨", "▧", "▦", "▩", "♨", "☏", "☎", "☜", "☞", "㉿", "♬", "♪")
            .Rows.Add("ⅰ", "ⅱ", "ⅲ", "ⅳ", "ⅴ", "ⅵ", "ⅶ", "ⅷ", "ⅸ", "ⅹ", "Ⅰ", "Ⅱ")
            ' This row gets ten values, so its last two cells hold Nothing; CStr turns that into
            ' "", so choosing one of them yields empty text.
            .Rows.Add("Ⅲ", "Ⅳ", "Ⅴ", "Ⅵ", "Ⅶ", "Ⅷ", "Ⅸ", "Ⅹ", "·", "∼")

        End With

        With GrdGiho2
            .Rows.Clear()
            .ColumnCount = 12

            .Columns(0).Width = 20
            .Columns(1).Width = 20
            .Columns(2).Width = 20
            .Columns(3).Width = 20
            .Columns(4).Width = 20
            .Columns(5).Width = 20
            .Columns(6).Width = 20
            .Columns(7).Width = 20
            .Columns(8).Width = 20
            .Columns(9).Width = 20
            .Columns(10).Width = 20
            .Columns(11).Width = 20

            .Rows.Add("㉠", "㉡", "㉢", "㉣", "㉤", "㉥", "㉦", "㉧", "㉨", "㉩", "㉪", "㉫")
            .Rows.Add("㉬", "㉭", "㉮", "㉯", "㉰", "㉱", "㉲", "㉳", "㉴", "㉵", "㉶", "㉷")
            .Rows.Add("㉸", "㉹", "㉺", "㉻", "ⓐ", "ⓑ", "ⓒ", "ⓓ", "ⓔ", "ⓕ", "ⓖ", "ⓗ")
            .Rows.Add("ⓘ", "ⓙ", "ⓚ", "ⓛ", "ⓜ", "ⓝ", "ⓞ", "ⓟ", "ⓠ", "ⓡ", "ⓢ", "ⓣ")
            .Rows.Add("ⓤ", "ⓥ", "ⓦ", "ⓧ", "ⓨ", "ⓩ", "①", "②", "③", "④", "⑤", "⑥")
            .Rows.Add("⑦", "⑧", "⑨", "⑩", "⑪", "⑫", "⑬", "⑭", "⑮", "½", "⅓", "⅔")
            ' Only two cells are filled here; the remaining ten read back as empty strings like
            ' the short row in the first grid.
            .Rows.Add("¼", "¾")
        End With

    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Dim stTxt As String

        ' Text in txt선택 takes priority over the current cell on either tab; for example, after
        ' double-clicking ★ and then ○, OK inserts "★○", not the highlighted symbol.
        If TabControl1.SelectedIndex = 0 Then
            If Trim(txt선택.Text) = "" Then
                stTxt = Trim(CStr(GrdGiho1(GrdGiho1.CurrentCell.ColumnIndex, GrdGiho1.CurrentCell.RowIndex).Value))
            Else
                stTxt = Trim(txt선택.Text)
            End If
        Else
            If Trim(txt선택.Text) = "" Then
                stTxt = Trim(CStr(GrdGiho2(GrdGiho2.CurrentCell.ColumnIndex, GrdGiho2.CurrentCell.RowIndex).Value))
            Else
                stTxt = Trim(txt선택.Text)
            End If
        End If

        ' Assigning SelectedText replaces the selection in the target box, or inserts at its caret
        ' when nothing is selected.
        If CallGubun = "일정추가" Then
            frmTaskadd.txt일정내용.SelectedText = stTxt
        ElseIf CallGubun = "추진추가" Then
            frmTodoadd.txt추진내용.SelectedText = stTxt
        ElseIf CallGubun = "메모관리" Then
            frmMemo.rtxtMemo.SelectedText = stTxt
        ElseIf CallGubun = "일별메모" Then
            frmDayMemo.txtMemo.SelectedText = stTxt
        ElseIf CallGubun = "일별메모검색모드" Then
            frmDayMemo.txtMemoFind.SelectedText = stTxt
        ElseIf CallGubun = "특기추가" Then
            frmHolidayadd.txt특기사항내용.SelectedText = stTxt
        ElseIf CallGubun = "통합검색" Then
            frmFind.txtFind.SelectedText = stTxt
        End If


        Me.Close()
    End Sub

    Private Sub btn선택_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn선택.Click
        If TabControl1.SelectedIndex = 0 Then
            ' Inserting at the caret rather than replacing Text lets repeated presses build a
            ' string of several symbols.
            txt선택.SelectedText = Trim(CStr(GrdGiho1(GrdGiho1.CurrentCell.ColumnIndex, GrdGiho1.CurrentCell.RowIndex).Value))
        Else
            txt선택.SelectedText = Trim(CStr(GrdGiho2(GrdGiho2.CurrentCell.ColumnIndex, GrdGiho2.CurrentCell.RowIndex).Value))
        End If
    End Sub

    Private Sub GrdGiho1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GrdGiho1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The handler ignores its arguments, so calling it directly with Nothing behaves like
            ' pressing OK.
            btnOk_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub GrdGiho1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdGiho1.SelectionChanged
        lbl미리.Text = Trim(CStr(GrdGiho1(GrdGiho1.CurrentCell.ColumnIndex, GrdGiho1.CurrentCell.RowIndex).Value))


        If Frm_Load = True Then
            ' The position is stored as four digits, row then column, two digits each; row 3,
            ' column 11 is saved as "0311" and parsed back in frmGiho_Shown.
            WriteIni(IniFileName, "fsched", "GihoGrd1Last", Format(GrdGiho1.CurrentCell.RowIndex, "00") & Format(GrdGiho1.CurrentCell.ColumnIndex, "00"))
        End If
    End Sub

    ''' <summary>
    ''' Wired to both grids, it reads from the grid on the selected tab rather than from sender.
    ''' </summary>
    Private Sub GrdGiho2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdGiho1.DoubleClick, GrdGiho2.DoubleClick
        If TabControl1.SelectedIndex = 0 Then
            txt선택.SelectedText = Trim(CStr(GrdGiho1(GrdGiho1.CurrentCell.ColumnIndex, GrdGiho1.CurrentCell.RowIndex).Value))
        Else
            txt선택.SelectedText = Trim(CStr(GrdGiho2(GrdGiho2.CurrentCell.ColumnIndex, GrdGiho2.CurrentCell.RowIndex).Value))
        End If
    End Sub

    Private Sub GrdGiho2_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdGiho2.SelectionChanged
        lbl미리.Text = Trim(CStr(GrdGiho2(GrdGiho2.CurrentCell.ColumnIndex, GrdGiho2.CurrentCell.RowIndex).Value))

        If Frm_Load = True Then
            WriteIni(IniFileName, "fsched", "GihoGrd2Last", Format(GrdGiho2.CurrentCell.RowIndex, "00") & Format(GrdGiho2.CurrentCell.ColumnIndex, "00"))
        End If
    End Sub


    Private Sub TabControl1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.Click
        If TabControl1.SelectedIndex = 0 Then
            lbl미리.Text = Trim(CStr(GrdGiho1(GrdGiho1.CurrentCell.ColumnIndex, GrdGiho1.CurrentCell.RowIndex).Value))
        Else
            lbl미리.Text = Trim(CStr(GrdGiho2(GrdGiho2.CurrentCell.ColumnIndex, GrdGiho2.CurrentCell.RowIndex).Value))
        End If

        ' Only the tab index is saved here; cell positions are saved by each grid's
        ' SelectionChanged.
        WriteIni(IniFileName, "fsched", "GihoTabLast", CStr(TabControl1.SelectedIndex))
    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        If Trim(txt선택.Text) = "" Then
            Exit Sub
        End If

        ' The blank check above is needed because Clipboard.SetText throws on an empty string.
        My.Computer.Clipboard.Clear()
        My.Computer.Clipboard.SetText(txt선택.Text.Trim)
    End Sub

    Private Sub GrdGiho1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrdGiho1.CellContentClick

    End Sub

    Private Sub frmGiho_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        ' Defaults to the first tab when the ini has no entry.
        TabControl1.SelectedIndex = CInt(ReadIni(IniFileName, "fsched", "GihoTabLast", "0"))

        If TabControl1.SelectedIndex = 0 Then
            Dim xCol, xRow As Integer
            ' Mid takes characters 1–2 for the row and 3–4 for the column, and Val reads the
            ' digits, so "0311" gives row 3 and column 11; the default "0000" selects the top-left
            ' cell. Only the grid on the restored tab is positioned.
            xRow = CInt(Val(Mid(ReadIni(IniFileName, "fsched", "GihoGrd1Last", "0000"), 1, 2)))
            xCol = CInt(Val(Mid(ReadIni(IniFileName, "fsched", "GihoGrd1Last", "0000"), 3, 2)))
            GrdGiho1.ClearSelection()
            ' Setting CurrentCell raises SelectionChanged, but because Frm_Load is still False,
            ' the position just read is not written back.
            GrdGiho1.CurrentCell = GrdGiho1.Rows(xRow).Cells(xCol)
            lbl미리.Text = Trim(CStr(GrdGiho1(GrdGiho1.CurrentCell.ColumnIndex, GrdGiho1.CurrentCell.RowIndex).Value))
        Else
            Dim xCol, xRow As Integer
            xRow = CInt(Val(Mid(ReadIni(IniFileName, "fsched", "GihoGrd2Last", "0000"), 1, 2)))
            xCol = CInt(Val(Mid(ReadIni(IniFileName, "fsched", "GihoGrd2Last", "0000"), 3, 2)))
            GrdGiho2.ClearSelection()
            GrdGiho2.CurrentCell = GrdGiho2.Rows(xRow).Cells(xCol)
            lbl미리.Text = Trim(CStr(GrdGiho2(GrdGiho2.CurrentCell.ColumnIndex, GrdGiho2.CurrentCell.RowIndex).Value))
        End If

        ' From here on, every selection change in either grid is saved to the ini file.
        Frm_Load = True
    End Sub

    Private Sub GrdGiho2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GrdGiho2.KeyDown
        ' Enter in the second grid confirms the choice exactly as in the first grid.
        If e.KeyCode = Keys.Enter Then
            btnOk_Click(Nothing, Nothing)
        End If
    End Sub
End Class
