' Implements the memo editor's formatting toolbar and the form's load, close and keyboard
' handling. Bold, italic, underline, font-name and size changes share one pattern. Each saves the
' selection, then walks it one character at a time and maps each distinct Font to a replacement
' through a per-call dictionary. It then restores the selection and disposes the dictionary's
' fonts. While that walk runs, NoChange_Plag is raised so SelectionChanged skips SetAll, which
' otherwise mirrors the selection's alignment, styles, bullet, font and colour onto the toolbar.
' Load reads window geometry from an INI file and options from the database before TreeGusung
' builds the tree; FormClosing offers to save when BonmunChange is set and writes the maximised
' state back to the INI file.
Imports Microsoft.Office.Interop
Imports Microsoft

Partial Public Class frmMemo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Toggles bold over the selection while keeping each character's own italic and underline;
    ''' face and size carry over because New Font(prototype, style) takes them from the character's
    ''' current font.
    ''' </summary>
    Private Sub tlsBold_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tlsBold.Click
        Dim i As Integer
        Try
            ' Raised before the caret is moved character by character, so every SelectionChanged
            ' the loop causes returns before SetAll; it is cleared again in the Finally even when
            ' an exception escapes.
            NoChange_Plag = True
            ' Characters sharing one Font object reuse a single replacement instead of creating a
            ' new Font per character; both sides of every entry are disposed in the Finally.
            Dim FontsTable As New Dictionary(Of Font, Font) ' Font Conversion Table
            Try
                Dim s0 As Integer = rtxtMemo.SelectionStart ' Record the current selection, if any
                Dim l0 As Integer = rtxtMemo.SelectionLength

                ' The first selected character decides the toggle for the whole
                ' selection: if it is bold, bold is removed everywhere, otherwise it is added
                ' everywhere. For example, with a selection from 4, character 4 is read.
                rtxtMemo.SelectionStart = s0 '' Find the Font at the selection

                ' A length of one makes SelectionFont report that single character's font; over a
                ' selection with mixed fonts SelectionFont can be Nothing.
                rtxtMemo.SelectionLength = 1

                Dim bBOLD As Boolean
                Dim tFontStyle As FontStyle
                bBOLD = rtxtMemo.SelectionFont.Bold
                ' tFontStyle is the flag ORed into the rebuilt style: Regular is zero and adds
                ' nothing, so bold disappears because the rebuilt style below never contains Bold,
                ' while Bold adds it.
                If bBOLD = True Then
                    tFontStyle = FontStyle.Regular
                Else : tFontStyle = FontStyle.Bold
                End If


                Dim currentFont As Font
                Dim isItalic As Boolean, isUnderline As Boolean, isFontstyle As FontStyle
                ' With an empty selection l0 is 0 and the loop body never runs, so only the
                ' selection restore below takes effect.
                For i = 0 To l0 - 1
                    rtxtMemo.SelectionStart = s0 + i '' Let's now parse each Character
                    rtxtMemo.SelectionLength = 1

                    currentFont = rtxtMemo.SelectionFont
                    isItalic = currentFont.Italic
                    isUnderline = currentFont.Underline
                    ' The style is rebuilt from italic and underline alone; e.g. a bold italic
                    ' character with tFontStyle Regular becomes Italic, and a plain one with
                    ' tFontStyle Bold becomes Bold.
                    If isItalic = True And isUnderline = True Then
                        isFontstyle = FontStyle.Italic Or FontStyle.Underline
                    ElseIf isItalic = True Then
                        isFontstyle = FontStyle.Italic
                    ElseIf isUnderline = True Then
                        isFontstyle = FontStyle.Underline
                    Else
                        isFontstyle = FontStyle.Regular
                    End If

                    If currentFont IsNot Nothing Then
                        ' Only the first character carrying a given font creates its replacement;
                        ' later ones look it up.
                        If Not FontsTable.ContainsKey(currentFont) Then
                            FontsTable.Add(currentFont, New Font(currentFont, isFontstyle Or tFontStyle))
                        End If
                        rtxtMemo.SelectionFont = FontsTable(currentFont)
                    End If
                Next

                ' Restore the selection
                rtxtMemo.SelectionStart = s0
                ' Putting back the saved start and length returns the highlight to where the user
                ' left it after the per-character walk moved it.
                rtxtMemo.SelectionLength = l0
                NoChange_Plag = False
            Finally
                ' Runs on success and on failure, disposing both the fonts read from the editor
                ' and the replacements built here.
                For Each desc As KeyValuePair(Of Font, Font) In FontsTable  ' Free resources
                    desc.Key.Dispose()
                    desc.Value.Dispose()
                Next
                ' Cleared a second time so an exception thrown mid-walk does not leave
                ' SelectionChanged suppressed.
                NoChange_Plag = False
            End Try
        Catch ex As Exception
            ' A failure such as a font family that lacks the requested style is shown to the user
            ' instead of propagating out of the click handler.
            MessageBox.Show(Err.Number & " " & ex.Message, "Font-Style not supported",
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Same walk as bold, but each character's style is rebuilt from its bold and underline and
    ''' italic is ORed in or dropped.
    ''' </summary>
    Private Sub tlsitalic_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tlsitalic.Click
        Dim i As Integer
        Try
            NoChange_Plag = True
            Dim FontsTable As New Dictionary(Of Font, Font) ' Font Conversion Table
            Try
                Dim s0 As Integer = rtxtMemo.SelectionStart ' Record the current selection, if any
                Dim l0 As Integer = rtxtMemo.SelectionLength

                ' Same toggle rule as bold: the first selected character decides
                ' whether italic is added to or removed from every selected character.
                rtxtMemo.SelectionStart = s0 '' Find the Font at the selection

                rtxtMemo.SelectionLength = 1

                Dim bItalic As Boolean
                Dim tFontStyle As FontStyle
                bItalic = rtxtMemo.SelectionFont.Italic
                If bItalic = True Then
                    tFontStyle = FontStyle.Regular
                Else : tFontStyle = FontStyle.Italic
                End If


                Dim currentFont As Font
                Dim isBold As Boolean, isUnderline As Boolean, isFontstyle As FontStyle
                For i = 0 To l0 - 1
                    rtxtMemo.SelectionStart = s0 + i '' Let's now parse each Character
                    rtxtMemo.SelectionLength = 1

                    currentFont = rtxtMemo.SelectionFont
                    isBold = currentFont.Bold
                    isUnderline = currentFont.Underline
                    ' E.g. a bold underlined character with tFontStyle Italic becomes Bold Or
                    ' Underline Or Italic, and with tFontStyle Regular loses only its italic.
                    If isBold = True And isUnderline = True Then
                        isFontstyle = FontStyle.Bold Or FontStyle.Underline
                    ElseIf isBold = True Then
                        isFontstyle = FontStyle.Bold
                    ElseIf isUnderline = True Then
                        isFontstyle = FontStyle.Underline
                    Else
                        isFontstyle = FontStyle.Regular
                    End If

                    If currentFont IsNot Nothing Then
                        If Not FontsTable.ContainsKey(currentFont) Then
                            FontsTable.Add(currentFont, New Font(currentFont, isFontstyle Or tFontStyle))
                        End If
                        rtxtMemo.SelectionFont = FontsTable(currentFont)
                    End If
                Next

                ' Restore the selection
                rtxtMemo.SelectionStart = s0
                rtxtMemo.SelectionLength = l0

                NoChange_Plag = False
            Finally
                For Each desc As KeyValuePair(Of Font, Font) In FontsTable  ' Free resources
                    desc.Key.Dispose()
                    desc.Value.Dispose()
                Next
                NoChange_Plag = False
            End Try
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Font-Style not supported", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Same walk again, toggling underline while keeping each character's bold and italic.
    ''' </summary>
    Private Sub tlsUnderbar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tlsUnderline.Click
        Dim i As Integer
        Try
            NoChange_Plag = True
            Dim FontsTable As New Dictionary(Of Font, Font) ' Font Conversion Table
            Try
                Dim s0 As Integer = rtxtMemo.SelectionStart ' Record the current selection, if any
                Dim l0 As Integer = rtxtMemo.SelectionLength

                ' As with bold and italic, the first selected character's underline decides
                ' whether underline is added to or removed from every character.
                rtxtMemo.SelectionStart = s0 '' Find the Font at the selection

                rtxtMemo.SelectionLength = 1

                Dim bUnderline As Boolean
                Dim tFontStyle As FontStyle
                bUnderline = rtxtMemo.SelectionFont.Underline
                If bUnderline = True Then
                    tFontStyle = FontStyle.Regular
                Else : tFontStyle = FontStyle.Underline
                End If


                Dim currentFont As Font
                Dim isBold As Boolean, isItalic As Boolean, isFontstyle As FontStyle
                For i = 0 To l0 - 1
                    rtxtMemo.SelectionStart = s0 + i '' Let's now parse each Character
                    rtxtMemo.SelectionLength = 1

                    currentFont = rtxtMemo.SelectionFont
                    isBold = currentFont.Bold
                    isItalic = currentFont.Italic
                    ' E.g. an italic character with tFontStyle Underline becomes Italic Or
                    ' Underline; with tFontStyle Regular it stays Italic.
                    If isBold = True And isItalic = True Then
                        isFontstyle = FontStyle.Bold Or FontStyle.Italic
                    ElseIf isBold = True Then
                        isFontstyle = FontStyle.Bold
                    ElseIf isItalic = True Then
                        isFontstyle = FontStyle.Italic
                    Else
                        isFontstyle = FontStyle.Regular
                    End If

                    If currentFont IsNot Nothing Then
                        If Not FontsTable.ContainsKey(currentFont) Then
                            FontsTable.Add(currentFont, New Font(currentFont, isFontstyle Or tFontStyle))
                        End If
                        rtxtMemo.SelectionFont = FontsTable(currentFont)
                    End If
                Next

                ' Restore the selection
                rtxtMemo.SelectionStart = s0
                rtxtMemo.SelectionLength = l0
                NoChange_Plag = False
            Finally
                For Each desc As KeyValuePair(Of Font, Font) In FontsTable  ' Free resources
                    desc.Key.Dispose()
                    desc.Value.Dispose()
                Next
                NoChange_Plag = False
            End Try
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Font-Style not supported", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    ''' <summary>
    ''' Toggles bullets on the selected paragraphs; the 10-pixel bullet indent is set only when
    ''' switching them on, and SetAll then refreshes the Bullets check mark.
    ''' </summary>
    Private Sub tlsBullets_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tlsBullets.Click
        If rtxtMemo.SelectionBullet = False Then
            rtxtMemo.BulletIndent = 10
            rtxtMemo.SelectionBullet = True
        Else
            rtxtMemo.SelectionBullet = False
        End If
        SetAll()
    End Sub

    Private Sub tlsIncIndent_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tlsIncIndent.Click
        ' SelectionIndent is in pixels, so each click shifts the selected paragraphs 5 pixels
        ' right; once there is an indent, decreasing it is allowed again.
        rtxtMemo.SelectionIndent += 5
        tlsDecIndent.Enabled = True
        SetAll()
    End Sub

    Private Sub tlsDecIndent_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tlsDecIndent.Click
        rtxtMemo.SelectionIndent -= 5
        ' After a decrease that drops the indent below 1, e.g. 5 to 0, the button is disabled; the
        ' Ctrl+J shortcut still calls this handler directly whatever the button's state.
        If rtxtMemo.SelectionIndent < 1 Then
            tlsDecIndent.Enabled = False
        End If
        SetAll()
    End Sub

    Private Sub tlsFontColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tlsFontColor.Click
        ' Colour is applied only when the dialog is confirmed; LblColor shows the chosen colour
        ' next to the toolbar.
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            rtxtMemo.SelectionColor = ColorDialog1.Color
            LblColor.BackColor = ColorDialog1.Color
        End If
        SetAll()
    End Sub

    Private Sub rtxtMemo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtxtMemo.GotFocus
        ' While the editor has focus KeyPreview is off, so keys typed into it do not reach the
        ' form's KeyDown shortcuts.
        Me.KeyPreview = False
    End Sub

    Private Sub rtxtMemo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtxtMemo.KeyPress

    End Sub

    Private Sub rtxtMemo_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkClickedEventArgs) Handles rtxtMemo.LinkClicked
        ' Opens the clicked link text in Internet Explorer and keeps the started process in p.
        p = Process.Start("IExplore.exe", e.LinkText)
    End Sub

    Private Sub rtxtMemo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtxtMemo.LostFocus
        ' Turning KeyPreview back on lets the form's KeyDown shortcuts work when another control
        ' has focus.
        Me.KeyPreview = True
    End Sub

    Private Sub rtxtMemo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rtxtMemo.MouseDown

    End Sub

    Private Sub rtxtMemo_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtxtMemo.SelectionChanged
        ' Skips the toolbar refresh while a formatting handler is moving the selection character
        ' by character.
        If NoChange_Plag = True Then Exit Sub

        SetAll()
    End Sub

    Private Sub rtxtMemo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtxtMemo.TextChanged
        ' Marks the memo as edited; FormClosing reads this flag to decide whether to offer saving.
        BonmunChange = True
    End Sub

    Private Sub SetAll()
        ' A statement that fails, such as reading Bold when SelectionFont is Nothing over mixed
        ' fonts, is skipped instead of raising, so the remaining toolbar items are still updated.
        On Error Resume Next
        If rtxtMemo.SelectionAlignment = HorizontalAlignment.Left Then
            tlsLeftAlign.Checked = True : tlsCenterAlign.Checked = False : tlsRightAlign.Checked = False
        ElseIf rtxtMemo.SelectionAlignment = HorizontalAlignment.Center Then
            tlsLeftAlign.Checked = False : tlsCenterAlign.Checked = True : tlsRightAlign.Checked = False
        ElseIf rtxtMemo.SelectionAlignment = HorizontalAlignment.Right Then
            tlsLeftAlign.Checked = False : tlsCenterAlign.Checked = False : tlsRightAlign.Checked = True
        End If
        If rtxtMemo.SelectionFont.Bold = True Then
            tlsBold.Checked = True
        Else
            tlsBold.Checked = False
        End If
        If rtxtMemo.SelectionFont.Italic = True Then
            tlsitalic.Checked = True
        Else
            tlsitalic.Checked = False
        End If
        If rtxtMemo.SelectionFont.Underline = True Then
            tlsUnderline.Checked = True
        Else
            tlsUnderline.Checked = False
        End If
        If rtxtMemo.SelectionBullet = True Then
            tlsBullets.Checked = True
        Else
            tlsBullets.Checked = False
        End If
        ' Name and size come from the same SelectionFont, so with mixed fonts in the selection
        ' these lines are skipped as well.
        tlsFontName.Text = rtxtMemo.SelectionFont.Name
        tlsFontSize.Text = rtxtMemo.SelectionFont.Size
        LblColor.BackColor = rtxtMemo.SelectionColor
    End Sub

    Private Sub frmMemo_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
    End Sub

    Private Sub frmMemo_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim strMsg As String
        Dim vbReturn As MsgBoxResult
        Dim strTitle As String = ""
        Try
            ' A prompt appears only when there are pending edits and lbl보호중 is hidden; the memo
            ' title comes from the grid when TreeView1 is hidden, otherwise from the selected tree
            ' node.
            If BonmunChange = True And lbl보호중.Visible = False Then
                If TreeView1.Visible = False Then
                    ' With an empty grid no prompt is shown even when edits are pending.
                    If GrdTitle.RowCount > 0 Then
                        ' GetFirstRow returns -1 when no row is selected, which leaves strTitle
                        ' empty in the prompt.
                        Dim selRow As Integer = GrdTitle.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                        If selRow >= 0 Then strTitle = Trim(GrdTitle(2, selRow).Value)
                        strMsg = "메모 : [" & strTitle & "]의 내용이 변경되었습니다." & vbCrLf & vbCrLf & _
                                        "변경된 내용을 저장하시겠습니까?"
                        vbReturn = MsgBox(strMsg, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "저장")
                        If vbReturn = vbYes Then
                            SaveMemo()
                        End If
                    End If
                Else
                    If TreeView1.SelectedNode IsNot Nothing Then strTitle = TreeView1.SelectedNode.Text
                    strMsg = "메모 : [" & strTitle & "]의 내용이 변경되었습니다." & vbCrLf & vbCrLf & _
                                     "변경된 내용을 저장하시겠습니까?"
                    vbReturn = MsgBox(strMsg, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "저장")
                    If vbReturn = vbYes Then
                        SaveMemo()
                    End If
                End If
            End If

            Dim Child As System.Windows.Forms.Form
            ' Cleared here and set again in Load.
            Memo_Sp_Load = False
            If Me.WindowState = FormWindowState.Maximized Then
                ' Load maximises the window only when this value reads exactly "True".
                WriteIni(IniFileName, "fsched", "MemoMax", "True")
            Else
                WriteIni(IniFileName, "fsched", "MemoMax", "False")
            End If

            ' When the recycle form is the active MDI child, its grid is reloaded after this memo
            ' closes.
            Child = frmMain.ActiveMdiChild
            If Child.Name = "frmRecycle" Then
                frmRecycle.GrdRecycle조회()
            End If

            Me.Dispose()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Shortcuts are tested in order and the first match wins, which matters for the two R
    ''' combinations below.
    ''' </summary>
    Private Sub frmMemo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control = True And e.KeyCode = Keys.N Then
            ' Ctrl+N and Ctrl+M open the same add dialog with a different kind argument, and like
            ' Ctrl+D they work only while the tree is shown.
            If TreeView1.Visible = True Then frmMemoAdd.ShowDialog(Me, "폴더")
        ElseIf e.Control = True And e.KeyCode = Keys.M Then
            If TreeView1.Visible = True Then frmMemoAdd.ShowDialog(Me, "메모")
        ElseIf e.Control = True And e.KeyCode = Keys.D Then
            If TreeView1.Visible = True Then MemoDel()
        ElseIf e.Control = True And e.KeyCode = Keys.S Then
            SaveMemo()
        ElseIf e.Control = True And e.KeyCode = Keys.T Then
            ' Inserts the current date and time, converted to text, at the caret, replacing any
            ' selected text.
            rtxtMemo.SelectedText = Date.Now
        ElseIf e.Control = True And e.KeyCode = Keys.P Then
            tlsPrint_Click(Nothing, Nothing)
        ElseIf e.Control = True And e.KeyCode = Keys.F Then
            tlsFind_Click(Nothing, Nothing)
        ElseIf e.Control = True And e.KeyCode = Keys.W Then
            tls자동줄바꿈안함_Click(Nothing, Nothing)
        ElseIf e.Control = True And e.Alt = True And e.KeyCode = Keys.R Then
            tlsRtfSave_Click(Nothing, Nothing)
        ElseIf e.Control = True And e.KeyCode = Keys.O Then
            tlsOption_Click(Nothing, Nothing)
        ElseIf e.Control = True And e.KeyCode = Keys.I Then
            tlsIncIndent_Click(Nothing, Nothing)
        ElseIf e.Control = True And e.KeyCode = Keys.J Then
            tlsDecIndent_Click(Nothing, Nothing)
        ElseIf e.Control = True And e.KeyCode = Keys.R Then
            tlsRedo_Click(Nothing, Nothing)
        ElseIf e.KeyCode = Keys.Enter Then
            If TreeView1.Visible = False Then
                btnFind_Click(Nothing, Nothing)
            End If
        ElseIf e.KeyCode = Keys.F7 Then
            btn검색모드_Click(Nothing, Nothing)
        ElseIf e.KeyCode = Keys.F6 Then
            btn일반모드_Click(Nothing, Nothing)
        ElseIf e.KeyCode = Keys.F5 Then
            TreeGusung()
        End If
    End Sub


    Private Sub frmMemo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim reader As OleDb.OleDbDataReader
        GrdTitle.Visible = False : btnFind.Visible = False
        ' Position and size come from the INI file, defaulting to 0,0 and 800 by 600 when a key is
        ' absent.
        Me.Location = New System.Drawing.Point(CInt(ReadIni(IniFileName, "fsched", "MemoPoX", "0")), CInt(ReadIni(IniFileName, "fsched", "MemoPoY", "0")))
        Me.Width = ReadIni(IniFileName, "fsched", "MemoWidth", "800")
        Me.Height = ReadIni(IniFileName, "fsched", "MemoHeight", "600")
        If Trim(ReadIni(IniFileName, "fsched", "MemoMax", "")) = "True" Then
            Me.WindowState = FormWindowState.Maximized
        End If

        ' Fixing Panel1 keeps the tree panel's width when the form is resized, so only the editor
        ' side grows or shrinks.
        SpCon.FixedPanel = FixedPanel.Panel1
        SpCon.Panel1MinSize = 10
        ' Splitter position is restored from the INI file, 150 by default.
        SpCon.SplitterDistance = ReadIni(IniFileName, "fsched", "MemoSpW", "150")
        TreeView1.Dock = DockStyle.Fill
        GrdTitle.Dock = DockStyle.Fill

        ' Fills the font-name combo box with the name of every installed font family.
        Dim oInstalledFonts As New System.Drawing.Text.InstalledFontCollection

        '설치된 폰트 목록 얻기
        For Each oFontFamily As FontFamily In oInstalledFonts.Families
            '폰트 콤보박스에 추가
            tlsFontName.Items.Add(oFontFamily.Name)
        Next

        '폰트 크기 콤보박스에 크기 추가
        For size As Integer = 8 To 72

            ' Adds whole sizes 8 through 72, 65 entries, stored as Integers so the Integer 10
            ' below matches an item.
            tlsFontSize.Items.Add(size)
        Next

        '콤보박스에 현재 폰트 정보 출력
        tlsFontName.SelectedItem = rtxtMemo.SelectionFont.FontFamily.Name
        tlsFontSize.SelectedItem = 10

        Memo_Sp_Load = True

        ' Opens the shared database connection only if it is not already open.
        If Db_Open_Plag = False Then DbOpen()

        reader = db.ExecuteReader("Select f_메모자동줄바꿈, f_메모인증여부 from T_JusoOption")
        If reader.Read Then

            ' A stored "1" turns word wrap on; the toolbar item is a no-wrap option, so its check
            ' is the opposite of WordWrap.
            If Trim(reader("f_메모자동줄바꿈")) = "1" Then
                rtxtMemo.WordWrap = True
                tls자동줄바꿈안함.Checked = False
            Else
                rtxtMemo.WordWrap = False
                tls자동줄바꿈안함.Checked = True
            End If

            If Trim(reader("f_메모인증여부")) = "1" Then
                chk암호인증.Checked = True
            Else
                chk암호인증.Checked = False

            End If

        End If
        reader.Close()

        reader = db.ExecuteReader("Select f_비번 from T_Option")
        If reader.Read Then
            ' Keeps the stored password in str비번 for later use by this form.
            str비번 = Trim(reader("f_비번"))
        End If
        reader.Close()

        ' Each title-bar control is placed from the previous one's right edge plus a gap; e.g. a
        ' splitter at 150 puts lbl제목 at 160.
        lbl제목.Left = SpCon.SplitterDistance + 10
        txtTitle.Left = lbl제목.Left + lbl제목.Width + 10
        chk암호화.Left = txtTitle.Left + txtTitle.Width + 20
        chk암호인증.Left = chk암호화.Left + chk암호화.Width + 10

        TreeGusung()


        ' The form opens in tree mode, so only the search-mode button is enabled and the memo-id
        ' search box starts empty.
        btn검색모드.Enabled = True
        btn일반모드.Enabled = False
        txtFindMemoid.Text = ""
    End Sub

    Private Sub tlsFontName_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tlsFontName.Click

    End Sub

    Private Sub tlsFontName_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tlsFontName.SelectedIndexChanged
        Try
            ' With nothing selected, only the typing font changes: it takes the chosen name and
            ' current size, and New Font(name, size) gives it the Regular style.
            If rtxtMemo.SelectionLength = 0 Then
                rtxtMemo.SelectionFont = New Font(tlsFontName.Text, rtxtMemo.SelectionFont.Size)
                Exit Sub
            End If
            NoChange_Plag = True

            Dim FontsTable As New Dictionary(Of Font, Font) ' Font Conversion Table
            Try
                Dim s As Integer  ' Record the current selection, if any
                Dim s0 As Integer
                Dim l0 As Integer
                Dim l As Integer

                s0 = rtxtMemo.SelectionStart
                l0 = rtxtMemo.SelectionLength

                Dim currentFont As Font

                For i = 0 To l0 - 1
                    rtxtMemo.SelectionStart = s0 + i ' Let's now parse each Character
                    rtxtMemo.SelectionLength = 1

                    currentFont = rtxtMemo.SelectionFont
                    If currentFont IsNot Nothing Then
                        If Not FontsTable.ContainsKey(currentFont) Then
                            ' Only the family changes; each character keeps its own size and
                            ' style.
                            FontsTable.Add(currentFont, New Font(tlsFontName.Text, currentFont.Size, currentFont.Style))
                        End If
                        rtxtMemo.SelectionFont = FontsTable(currentFont)
                    End If
                Next

                ' Restore the selection
                rtxtMemo.SelectionStart = s0
                rtxtMemo.SelectionLength = l0

                NoChange_Plag = False
            Finally
                For Each desc As KeyValuePair(Of Font, Font) In FontsTable
                    desc.Key.Dispose()
                    desc.Value.Dispose()
                Next
                NoChange_Plag = False
            End Try

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Font-Style not supported", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tlsFontSize_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tlsFontSize.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Clamps the typed size to 5 through 200 before applying it; e.g. "3" becomes 5, "250"
            ' becomes 200, and non-numeric text gives Val 0 and so becomes 5.
            If Val(tlsFontSize.Text) < 5 Then
                tlsFontSize.Text = 5
            End If
            If Val(tlsFontSize.Text) > 200 Then
                tlsFontSize.Text = 200
            End If

            SizeChange()

        End If

    End Sub

    Private Sub tlsFontSize_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tlsFontSize.SelectedIndexChanged

        ' Focus() moves focus to the editor and returns whether that worked; when it does, the
        ' handler stops here and the size is applied by SizeChange from tlsFontSize's LostFocus
        ' handler, which the focus move raises.
        If rtxtMemo.Focus() = True Then
            Exit Sub
        End If

        SizeChange()

    End Sub


    ''' <summary>
    ''' Applies the size in tlsFontSize to the typing font or to every selected character, keeping
    ''' each character's family and style.
    ''' </summary>
    Private Sub SizeChange()
        Try

            If rtxtMemo.SelectionLength = 0 Then
                ' With nothing selected the typing font keeps its family and takes the size text
                ' converted to a number, with the Regular style.
                rtxtMemo.SelectionFont = New Font(rtxtMemo.SelectionFont.FontFamily, tlsFontSize.Text)
                Exit Sub
            End If

            NoChange_Plag = True
            Dim FontsTable As New Dictionary(Of Font, Font) ' Font Conversion Table
            Try
                Dim s As Integer  ' Record the current selection, if any
                Dim s0 As Integer
                Dim l0 As Integer
                Dim l As Integer
                Dim tSize As Short

                s0 = rtxtMemo.SelectionStart
                l0 = rtxtMemo.SelectionLength

                Dim currentFont As Font

                For i = 0 To l0 - 1
                    rtxtMemo.SelectionStart = s0 + i ' Let's now parse each Character
                    rtxtMemo.SelectionLength = 1

                    currentFont = rtxtMemo.SelectionFont
                    If currentFont IsNot Nothing Then
                        ' Val reads the number and storing it in a Short rounds it to a whole size
                        ' using banker's rounding; e.g. "10.5" becomes 10 and "11.5" becomes 12.
                        tSize = Val(tlsFontSize.Text)
                        If Not FontsTable.ContainsKey(currentFont) Then
                            FontsTable.Add(currentFont, New Font(currentFont.FontFamily, tSize, currentFont.Style))

                        End If

                        rtxtMemo.SelectionFont = FontsTable(currentFont)

                    End If
                Next
                '' Restore the selection
                rtxtMemo.SelectionStart = s0
                rtxtMemo.SelectionLength = l0
                NoChange_Plag = False
            Finally
                For Each desc As KeyValuePair(Of Font, Font) In FontsTable
                    desc.Key.Dispose()
                    desc.Value.Dispose()
                Next
                NoChange_Plag = False
            End Try

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Font-Style not supported", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tlsFontSize_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles tlsFontSize.LostFocus
        ' Same 5 to 200 clamp as the Enter key, so the size is also applied when the user leaves
        ' the box without pressing Enter.
        If Val(tlsFontSize.Text) < 5 Then
            tlsFontSize.Text = 5
        End If
        If Val(tlsFontSize.Text) > 200 Then
            tlsFontSize.Text = 200
        End If
        SizeChange()

    End Sub

End Class
