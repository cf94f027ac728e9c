' Exports rows of T_Juso to an Excel workbook built from a template, with the columns chosen by
' the form's checkboxes. On load, captions from the T_JusoName row whose f_구분 is '이름' label both
' the checkboxes and the str fields used as sheet headers. The same load fills Cmb그룹 from
' T_Categori and restores the check states from a flag string in the INI file. btn출력_Click checks
' the choices, runs either A그룹별출력루틴 (every row, or one category) or B선택한영역출력루틴 (rows picked in
' frmJusoMain.GrdJuso), then writes the flags back. Both routines use the same sheet layout: title
' in A1, headers in row 2, and one record per row from row 3.
Imports Microsoft.Office.Interop

Public Class frmJusoExcelEx
    ''' <summary>
    ''' Header captions loaded once in frmJusoExcelEx_Load from T_JusoName. Both export routines
    ''' write them into row 2 above each checked column. They stay Nothing if that table has no row
    ''' with f_구분 = '이름'.
    ''' </summary>
    Dim str그룹, str성명, str직책, str회사명, str부서, str회사전화, str자택전화, str휴대폰, str팩스, str홈페이지, str이메일, str생일, str기념일 As String
    ''' <summary>
    ''' The rest of the caption set. The two address captions also produce a second header, with "2"
    ''' appended, for the second address column.
    ''' </summary>
    Dim str회사우편, str회사주소, str자택우편, str자택주소, str메모, str사용자1, str사용자2, str사용자3, str사용자4, str사용자5, str사용자6 As String

    ''' <summary>
    ''' Refills Cmb그룹 with one fixed first entry, followed by the f_이름 of every T_Categori row whose
    ''' f_소속 is '주소록', in name order. A그룹별출력루틴 treats SelectedIndex 0 as "export every row", so the
    ''' fixed entry must stay at index 0.
    ''' </summary>
    Sub cmb그룹조회()
        If Db_Open_Plag = False Then Call DbOpen()
        Dim dr As OleDb.OleDbDataReader = db.ExecuteReader("Select * from T_Categori where f_소속 = '주소록' order by f_이름")
        ' Clearing the items resets SelectedIndex to -1. The later assignment of 0 is then a real
        ' change and raises Cmb그룹_SelectedIndexChanged, which looks up a code for the fixed
        ' entry's text.
        Cmb그룹.Items.Clear()
        Cmb그룹.Items.Add("그룹전체 출력")
        Do While dr.Read
            Cmb그룹.Items.Add(dr("f_이름"))
        Loop
        dr.Close()
        Cmb그룹.SelectedIndex = 0
        ' Tag is then forced to "j0" whatever the handler found. This is the same value the
        ' handler uses when a name has no T_Categori match.
        Cmb그룹.Tag = "j0"

        Cmb그룹.SelectedIndex = 0
        Cmb그룹.Tag = "j0"
    End Sub

    ''' <summary>
    ''' Disposes the form as it closes. A disposed form cannot be shown again, so each showing needs
    ''' a fresh instance, whose Load rereads the captions and the saved flags.
    ''' </summary>
    Private Sub frmJusoExcelEx_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Me.Dispose()
    End Sub

    Private Sub frmJusoExcelEx_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Opens the shared connection only if it is not already open. The same guard appears
        ' before every query in this form.
        If Db_Open_Plag = False Then Call DbOpen()
        Dim str출력항목 As String = ""
        ' Only the first row with f_구분 = '이름' is read, and its columns hold caption text rather
        ' than record data. Each caption goes to both a checkbox's Text and the matching str
        ' field, so the label on screen and the header in the sheet match.
        Dim dr As OleDb.OleDbDataReader = db.ExecuteReader("Select f_구분,f_그룹,f_성명,f_직책,f_회사명,f_부서,f_회사전화," & _
                                                           "f_자택전화,f_휴대폰,f_팩스,f_홈페이지,f_이메일,f_생일,f_기념일," & _
                                                           "f_회사우편,f_회사주소,f_자택우편,f_자택주소,f_라벨인쇄,f_사용자1," & _
                                                           "f_사용자2,f_사용자3,f_사용자4,f_사용자5,f_사용자6,f_메모,f_테두리옵션 from T_JusoName where f_구분 = '이름'")
        ' With no matching row, the checkboxes keep their designer text while the str fields stay
        ' Nothing.
        If dr.Read Then
            Chk그룹.Text = dr("f_그룹")
            str그룹 = dr("f_그룹")
            Chk성명.Text = dr("f_성명")
            str성명 = dr("f_성명")
            Chk휴대폰.Text = dr("f_휴대폰")
            str휴대폰 = dr("f_휴대폰")
            Chk회사명.Text = dr("f_회사명")
            str회사명 = dr("f_회사명")
            Chk직책.Text = dr("f_직책")
            str직책 = dr("f_직책")
            Chk부서.Text = dr("f_부서")
            str부서 = dr("f_부서")
            Chk회사전화.Text = dr("f_회사전화")
            str회사전화 = dr("f_회사전화")
            Chk자택전화.Text = dr("f_자택전화")
            str자택전화 = dr("f_자택전화")
            Chk팩스.Text = dr("f_팩스")
            str팩스 = dr("f_팩스")
            Chk홈페이지.Text = dr("f_홈페이지")
            str홈페이지 = dr("f_홈페이지")
            Chk이메일.Text = dr("f_이메일")
            str이메일 = dr("f_이메일")
            Chk생일.Text = dr("f_생일")
            str생일 = dr("f_생일")
            Chk기념일.Text = dr("f_기념일")
            str기념일 = dr("f_기념일")
            Chk회사우편.Text = dr("f_회사우편")
            str회사우편 = dr("f_회사우편")
            Chk회사주소.Text = dr("f_회사주소")
            str회사주소 = dr("f_회사주소")
            Chk자택우편.Text = dr("f_자택우편")
            str자택우편 = dr("f_자택우편")
            Chk자택주소.Text = dr("f_자택주소")
            str자택주소 = dr("f_자택주소")
            Chk메모.Text = dr("f_메모")
            str메모 = dr("f_메모")

            Chk사용자1.Text = dr("f_사용자1")
            str사용자1 = dr("f_사용자1")
            Chk사용자2.Text = dr("f_사용자2")
            str사용자2 = dr("f_사용자2")
            Chk사용자3.Text = dr("f_사용자3")
            str사용자3 = dr("f_사용자3")
            Chk사용자4.Text = dr("f_사용자4")
            str사용자4 = dr("f_사용자4")
            Chk사용자5.Text = dr("f_사용자5")
            str사용자5 = dr("f_사용자5")
            Chk사용자6.Text = dr("f_사용자6")
            str사용자6 = dr("f_사용자6")

        End If
        ' The reader is closed before cmb그룹조회 opens its own.
        dr.Close()

        ' The combo is filled before the check states are restored, so its selection handler has
        ' already run by the time the flags are applied.
        Call cmb그룹조회()
        ' The INI value ju엑셀출력항목 in section fsched is a string of '0'/'1' flags, and Mid reads
        ' position n (1-based) for one checkbox each. For example, "01000000001..." checks only
        ' Chk성명 (position 2) and Chk이메일 (position 11). A missing key gives the 30-zero default, so
        ' nothing is checked. A stored string too short for a position makes Mid return "", which
        ' leaves that box unchecked.
        Chk그룹.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "ju엑셀출력항목", "000000000000000000000000000000"), 1, 1) = "1", True, False)
        Chk성명.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "ju엑셀출력항목", "000000000000000000000000000000"), 2, 1) = "1", True, False)
        Chk직책.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "ju엑셀출력항목", "000000000000000000000000000000"), 3, 1) = "1", True, False)
        Chk회사명.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "ju엑셀출력항목", "000000000000000000000000000000"), 4, 1) = "1", True, False)
        Chk부서.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "ju엑셀출력항목", "000000000000000000000000000000"), 5, 1) = "1", True, False)
        Chk회사전화.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "ju엑셀출력항목", "000000000000000000000000000000"), 6, 1) = "1", True, False)
        Chk자택전화.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "ju엑셀출력항목", "000000000000000000000000000000"), 7, 1) = "1", True, False)
        Chk휴대폰.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "ju엑셀출력항목", "000000000000000000000000000000"), 8, 1) = "1", True, False)
        Chk팩스.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "ju엑셀출력항목", "000000000000000000000000000000"), 9, 1) = "1", True, False)
        Chk홈페이지.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "ju엑셀출력항목", "000000000000000000000000000000"), 10, 1) = "1", True, False)
        Chk이메일.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "ju엑셀출력항목", "000000000000000000000000000000"), 11, 1) = "1", True, False)
        Chk생일.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "ju엑셀출력항목", "000000000000000000000000000000"), 12, 1) = "1", True, False)
        Chk기념일.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "ju엑셀출력항목", "000000000000000000000000000000"), 13, 1) = "1", True, False)
        Chk회사우편.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "ju엑셀출력항목", "000000000000000000000000000000"), 14, 1) = "1", True, False)
        Chk회사주소.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "ju엑셀출력항목", "000000000000000000000000000000"), 15, 1) = "1", True, False)
        Chk자택우편.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "ju엑셀출력항목", "000000000000000000000000000000"), 16, 1) = "1", True, False)
        Chk자택주소.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "ju엑셀출력항목", "000000000000000000000000000000"), 17, 1) = "1", True, False)
        Chk메모.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "ju엑셀출력항목", "000000000000000000000000000000"), 18, 1) = "1", True, False)
        ' Positions 19 to 24 hold Chk사용자1 to Chk사용자6. This order must match the order in which
        ' btn출력_Click builds the string.
        Chk사용자1.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "ju엑셀출력항목", "000000000000000000000000000000"), 19, 1) = "1", True, False)
        Chk사용자2.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "ju엑셀출력항목", "000000000000000000000000000000"), 20, 1) = "1", True, False)
        Chk사용자3.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "ju엑셀출력항목", "000000000000000000000000000000"), 21, 1) = "1", True, False)
        Chk사용자4.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "ju엑셀출력항목", "000000000000000000000000000000"), 22, 1) = "1", True, False)
        Chk사용자5.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "ju엑셀출력항목", "000000000000000000000000000000"), 23, 1) = "1", True, False)
        Chk사용자6.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "ju엑셀출력항목", "000000000000000000000000000000"), 24, 1) = "1", True, False)
        ' Positions 25 and 26 hold the two date columns. Positions 27 to 30 are not read, and
        ' btn출력_Click always writes them as zeros.
        Chk입력일.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "ju엑셀출력항목", "000000000000000000000000000000"), 25, 1) = "1", True, False)
        Chk수정일.Checked = IIf(Mid(ReadIni(IniFileName, "fsched", "ju엑셀출력항목", "000000000000000000000000000000"), 26, 1) = "1", True, False)
    End Sub

    ''' <summary>
    ''' Stores in Tag the f_코드 of the T_Categori row whose name equals the combo text. Single quotes
    ''' are doubled so that a name containing an apostrophe stays a valid SQL literal. When no row
    ''' matches, for example for the fixed first entry unless a category has the same name, Tag
    ''' becomes "j0".
    ''' </summary>
    Private Sub Cmb그룹_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb그룹.SelectedIndexChanged
        If Db_Open_Plag = False Then Call DbOpen()
        Dim dr As OleDb.OleDbDataReader
        dr = db.ExecuteReader("Select f_코드 from T_Categori where f_소속 = '주소록' and f_이름 = '" & Replace(Cmb그룹.Text, "'", "''") & "'")
        If dr.Read Then
            Cmb그룹.Tag = dr("f_코드")
        Else
            Cmb그룹.Tag = "j0"
        End If
        dr.Close()
        Exit Sub
    End Sub
    ''' <summary>
    ''' Validates the options, runs one of the two export routines under a wait cursor, and then
    ''' saves the checkbox states to the INI file.
    ''' </summary>
    Private Sub btn출력_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn출력.Click
        Dim str출력항목 As String
        ' GetFirstRow returns -1 when no grid row is selected, so the selected-area export is
        ' refused with nothing selected. The group export does not look at the grid selection at
        ' all.
        If rbtn선택영역출력.Checked And frmJusoMain.GrdJuso.Rows.GetFirstRow(DataGridViewElementStates.Selected) < 0 Then
            MsgBox("선택한주소록 항목이 없습니다.")
            Exit Sub
        End If
        ' Refuses to export when every one of the 26 checkboxes is clear, since the sheet would
        ' then get only its title.
        If Chk그룹.Checked = False And Chk성명.Checked = False And Chk직책.Checked = False And Chk회사명.Checked = False And Chk부서.Checked = False _
          And Chk회사전화.Checked = False And Chk자택전화.Checked = False And Chk휴대폰.Checked = False And Chk팩스.Checked = False And Chk홈페이지.Checked = False And Chk이메일.Checked = False _
          And Chk생일.Checked = False And Chk기념일.Checked = False And Chk회사주소.Checked = False And Chk회사우편.Checked = False And Chk자택주소.Checked = False _
          And Chk자택우편.Checked = False And Chk메모.Checked = False And Chk메모.Checked = False And Chk사용자1.Checked = False And Chk사용자2.Checked = False _
          And Chk사용자3.Checked = False And Chk사용자4.Checked = False And Chk사용자5.Checked = False And Chk사용자6.Checked = False And Chk입력일.Checked = False And Chk수정일.Checked = False Then
            MsgBox("최소한 항목이 하나 이상 선택되어야 합니다.")
            Exit Sub
        End If
        Try
            Me.Cursor = Cursors.WaitCursor
            ' rbtn그룹별출력 selects A그룹별출력루틴. Any other choice runs B선택한영역출력루틴, which the selection
            ' check above has already cleared.
            If rbtn그룹별출력.Checked Then
                Call A그룹별출력루틴()
            Else
                Call B선택한영역출력루틴()
            End If

            ' Rebuilds the flag string in exactly the position order that frmJusoExcelEx_Load
            ' reads. For example, with only Chk성명 and Chk이메일 checked, the 26 flags plus padding
            ' become "010000000010000000000000000000".
            str출력항목 = IIf(Chk그룹.Checked, "1", "0")
            str출력항목 = str출력항목 & IIf(Chk성명.Checked, "1", "0")
            str출력항목 = str출력항목 & IIf(Chk직책.Checked, "1", "0")
            str출력항목 = str출력항목 & IIf(Chk회사명.Checked, "1", "0")
            str출력항목 = str출력항목 & IIf(Chk부서.Checked, "1", "0")
            str출력항목 = str출력항목 & IIf(Chk회사전화.Checked, "1", "0")
            str출력항목 = str출력항목 & IIf(Chk자택전화.Checked, "1", "0")
            str출력항목 = str출력항목 & IIf(Chk휴대폰.Checked, "1", "0")
            str출력항목 = str출력항목 & IIf(Chk팩스.Checked, "1", "0")
            str출력항목 = str출력항목 & IIf(Chk홈페이지.Checked, "1", "0")
            str출력항목 = str출력항목 & IIf(Chk이메일.Checked, "1", "0")
            str출력항목 = str출력항목 & IIf(Chk생일.Checked, "1", "0")
            str출력항목 = str출력항목 & IIf(Chk기념일.Checked, "1", "0")
            str출력항목 = str출력항목 & IIf(Chk회사우편.Checked, "1", "0")
            str출력항목 = str출력항목 & IIf(Chk회사주소.Checked, "1", "0")
            str출력항목 = str출력항목 & IIf(Chk자택우편.Checked, "1", "0")
            str출력항목 = str출력항목 & IIf(Chk자택주소.Checked, "1", "0")
            str출력항목 = str출력항목 & IIf(Chk메모.Checked, "1", "0")
            str출력항목 = str출력항목 & IIf(Chk사용자1.Checked, "1", "0")
            str출력항목 = str출력항목 & IIf(Chk사용자2.Checked, "1", "0")
            str출력항목 = str출력항목 & IIf(Chk사용자3.Checked, "1", "0")
            str출력항목 = str출력항목 & IIf(Chk사용자4.Checked, "1", "0")
            str출력항목 = str출력항목 & IIf(Chk사용자5.Checked, "1", "0")
            str출력항목 = str출력항목 & IIf(Chk사용자6.Checked, "1", "0")
            str출력항목 = str출력항목 & IIf(Chk입력일.Checked, "1", "0")
            str출력항목 = str출력항목 & IIf(Chk수정일.Checked, "1", "0")
            ' The four padding zeros bring the string to 30 characters, the same length as the
            ' default passed to ReadIni.
            str출력항목 = str출력항목 & "0000"
            ' Both export routines show and swallow their own errors, so the selection is normally
            ' saved here even after an export that reported a failure.
            WriteIni(IniFileName, "fsched", "ju엑셀출력항목", str출력항목)
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(Err.Description)
        End Try


    End Sub
    ''' <summary>
    ''' Starts a separate, early-bound Excel instance with a new workbook and makes it visible at
    ''' once. It then pastes the clipboard contents into the first sheet at A1, sets row 1 to height
    ''' 100, and writes "1234" into B1.
    ''' </summary>
    Private Sub ExcelExport()
        Dim aryProcess() As Process
        Dim i As Integer
        ' Records the process ids of every process named EXCEL that is running before the new
        ' instance is created, and keeps them in aryProcessID.
        aryProcess = System.Diagnostics.Process.GetProcessesByName("EXCEL")
        Dim aryProcessID As ArrayList = New ArrayList
        For i = 0 To aryProcess.Length - 1
            aryProcessID.Add(aryProcess(i).Id)   'PID을 ArrayList에 저장
        Next

        Dim xlapp As Microsoft.Office.Interop.Excel.Application
        Dim xlwb As Microsoft.Office.Interop.Excel._Workbook
        Dim xlwbs As Microsoft.Office.Interop.Excel.Workbooks
        Dim xlws As Microsoft.Office.Interop.Excel._Worksheet
        Dim xlwss As Microsoft.Office.Interop.Excel.Sheets
        Dim Subject As String
        Try
            ' Unlike the two export routines, which bind late through CreateObject and keep Excel
            ' hidden while filling, this uses the interop types directly and shows Excel before
            ' anything is written.
            xlapp = New Excel.ApplicationClass
            xlwbs = xlapp.Workbooks
            xlwb = xlwbs.Add
            xlwss = xlwb.Worksheets
            xlws = xlwss(1)
            xlapp.Visible = True
            Dim iRow, k As Integer
            iRow = 1
            k = 0
            Subject = ""
            With xlws
                .Range("A1").Select()
                .Paste() '복사해 두었던 엑셀 파일을 붙여넣습니다.
                .Range("A1").RowHeight = 100 '1행의 행 높이를 100으로 정해 줍니다.
            End With
            xlws.Cells(1, 2) = "1234"


            aryProcess = System.Diagnostics.Process.GetProcessesByName("EXCEL")


        Catch excpt As Exception
            ' 예외 처리
            MsgBox(excpt.ToString)
            aryProcess = System.Diagnostics.Process.GetProcessesByName("EXCEL")

        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Copies the template over the output file, opens it in a new hidden Excel instance, and fills
    ''' it with T_Juso rows whose f_삭제여부 is '0'. Every such row is used when the first combo entry
    ''' is chosen; otherwise only rows of the chosen category are used. Columns follow the
    ''' checkboxes, in the fixed order of the If blocks below.
    ''' </summary>
    Public Sub A그룹별출력루틴()
        Dim rptfile, filename As String
        Dim obj_excel, obj_workbook, obj_workbooks, obj_worksheets, obj_sheet As Object
        Dim rs, rs2 As OleDb.OleDbDataReader
        Dim iRow, k As Integer
        Dim str코드 As String

        ' The template path and the output path are both under the application directory.
        ' B선택한영역출력루틴 uses the same pair, so either export replaces the file left by the other.
        rptfile = My.Application.Info.DirectoryPath & "\rptjusoxls.rpt"
        filename = My.Application.Info.DirectoryPath & "\report\주소록출력.xls"
        Try
            ' The template is copied over the report file on every export, overwriting the
            ' previous output. If the copy fails, the message is shown and the export stops.
            System.IO.File.Copy(rptfile, filename, True)
        Catch ex As Exception
            MsgBox(ex.ToString)
            Exit Sub
        End Try

        Try
            'EXCEL 문서 오픈
            obj_excel = CreateObject("excel.application")
            obj_workbooks = obj_excel.Workbooks  '분석템플리트에 맞는 object 만들기
            obj_workbook = obj_workbooks
            obj_workbook = obj_workbooks.open(filename)
            obj_worksheets = obj_workbook.Worksheets
            ' Item(1) is the first worksheet of the copied template. All writes below go to that
            ' sheet.
            obj_sheet = obj_worksheets.Item(1)  'worksheets object 만들기

            ' Excel stays hidden while cells are filled and is shown at the end. The workbook is
            ' left open and unsaved for the user; only a failure below quits Excel.
            obj_excel.Visible = False '목록을 숨기는 옵션 설정

            ' Overwrites A1 of the template with the title text.
            obj_sheet.Cells(1, 1) = "명함관리/주소록"

            If Db_Open_Plag = False Then Call DbOpen()
            ' Index 0 is the fixed "all" entry. Here rbtn그룹정렬 chooses between sorting by f_그룹 then
            ' f_성명, or by f_성명 alone.
            If Cmb그룹.SelectedIndex = 0 Then
                If rbtn그룹정렬.Checked Then '
                    rs = db.ExecuteReader("Select * from T_Juso where f_삭제여부 = '0' order by f_그룹,f_성명")
                Else
                    rs = db.ExecuteReader("Select * from T_Juso where f_삭제여부 = '0' order by f_성명")
                End If
            Else
                ' Finds the code of the chosen category by its trimmed name, with single quotes
                ' doubled as in Cmb그룹_SelectedIndexChanged.
                rs = db.ExecuteReader("Select f_코드 from T_Categori where f_소속 = '주소록' and f_이름 = '" & Replace(Trim(Cmb그룹.Text), "'", "''") & "'")
                If rs.Read Then
                    str코드 = rs("f_코드")
                Else
                    ' When no category matches, the literal "io" is used as the code, so the query
                    ' below filters T_Juso on f_그룹 = 'io'.
                    str코드 = "io"
                End If
                rs.Close()
                rs = db.ExecuteReader("Select * from T_Juso where f_그룹 = '" & str코드 & "' and f_삭제여부 = '0' order by f_성명")
            End If

            ' Row 1 holds the title and row 2 the headers. Because iRow is increased before
            ' anything is written, the first record lands on row 3, the second on row 4, and so
            ' on.
            iRow = 2 '출력할 첫행을 지정해준다
            k = 0 '출력될 column 위치
            While rs.Read

                iRow = iRow + 1
                ' Each checked item adds one column: k goes up, the caption is written to row 2,
                ' and the value to the current row. Headers are rewritten for every record, but
                ' the check states do not change during the loop, so they always get the same
                ' text.
                If Chk그룹.Checked = True Then
                    k = k + 1
                    obj_sheet.Cells(2, k) = str그룹
                    ' The category name is fetched through a second reader, rs2 from
                    ' ExecuteReader2, while rs is still open. If the code in f_그룹 has no
                    ' T_Categori row, the cell is left empty.
                    rs2 = db.ExecuteReader2("Select f_이름 from T_Categori where f_소속 = '주소록' and f_코드 = '" + rs("f_그룹") + "'")
                    If rs2.Read Then
                        obj_sheet.Cells(iRow, k) = rs2("f_이름")
                    End If
                    rs2.Close()
                End If
                If Chk성명.Checked = True Then
                    k = k + 1
                    obj_sheet.Cells(2, k) = str성명
                    obj_sheet.Cells(iRow, k) = rs("f_성명")
                End If
                If Chk직책.Checked = True Then
                    k = k + 1
                    obj_sheet.Cells(2, k) = str직책
                    obj_sheet.Cells(iRow, k) = rs("f_직책")
                End If
                If Chk회사명.Checked = True Then
                    k = k + 1
                    obj_sheet.Cells(2, k) = str회사명
                    obj_sheet.Cells(iRow, k) = rs("f_회사명")
                End If
                If Chk부서.Checked = True Then
                    k = k + 1
                    obj_sheet.Cells(2, k) = str부서
                    obj_sheet.Cells(iRow, k) = rs("f_부서")
                End If
                If Chk회사전화.Checked = True Then
                    k = k + 1
                    obj_sheet.Cells(2, k) = str회사전화
                    obj_sheet.Cells(iRow, k) = rs("f_회사전화")
                End If
                If Chk자택전화.Checked = True Then
                    k = k + 1
                    obj_sheet.Cells(2, k) = str자택전화
                    obj_sheet.Cells(iRow, k) = rs("f_자택전화")
                End If
                If Chk휴대폰.Checked = True Then
                    k = k + 1
                    obj_sheet.Cells(2, k) = str휴대폰
                    obj_sheet.Cells(iRow, k) = rs("f_휴대폰")
                End If
                If Chk팩스.Checked = True Then
                    k = k + 1
                    obj_sheet.Cells(2, k) = str팩스
                    obj_sheet.Cells(iRow, k) = rs("f_팩스")
                End If
                If Chk홈페이지.Checked = True Then
                    k = k + 1
                    obj_sheet.Cells(2, k) = str홈페이지
                    obj_sheet.Cells(iRow, k) = rs("f_홈페이지")
                End If
                If Chk이메일.Checked = True Then
                    k = k + 1
                    obj_sheet.Cells(2, k) = str이메일
                    obj_sheet.Cells(iRow, k) = rs("f_이메일")
                End If
                If Chk생일.Checked = True Then
                    k = k + 1
                    obj_sheet.Cells(2, k) = str생일
                    ' A date that is blank after trimming gives an empty cell. Otherwise the first
                    ' eight characters are split as 4-2-2, so "19800315" becomes "1980.03.15".
                    If Trim(rs("f_생일")) = "" Then
                        obj_sheet.Cells(iRow, k) = ""
                    Else
                        ' When f_생일음력 is "1", the suffix "(음)" is appended, for example
                        ' "1980.03.15(음)".
                        If Trim(rs("f_생일음력")) = "1" Then
                            obj_sheet.Cells(iRow, k) = Mid(rs("f_생일"), 1, 4) & "." & Mid(rs("f_생일"), 5, 2) & "." & Mid(rs("f_생일"), 7, 2) & "(음)"
                        Else
                            obj_sheet.Cells(iRow, k) = Mid(rs("f_생일"), 1, 4) & "." & Mid(rs("f_생일"), 5, 2) & "." & Mid(rs("f_생일"), 7, 2)
                        End If
                    End If
                End If
                If Chk기념일.Checked = True Then
                    k = k + 1
                    obj_sheet.Cells(2, k) = str기념일
                    If Trim(rs("f_기념일")) = "" Then
                        obj_sheet.Cells(iRow, k) = ""
                    Else
                        If Trim(rs("f_기념일음력")) = "1" Then
                            obj_sheet.Cells(iRow, k) = Mid(rs("f_기념일"), 1, 4) & "." & Mid(rs("f_기념일"), 5, 2) & "." & Mid(rs("f_기념일"), 7, 2) & "(음)"
                        Else
                            obj_sheet.Cells(iRow, k) = Mid(rs("f_기념일"), 1, 4) & "." & Mid(rs("f_기념일"), 5, 2) & "." & Mid(rs("f_기념일"), 7, 2)
                        End If
                    End If
                End If
                If Chk회사우편.Checked = True Then
                    k = k + 1
                    obj_sheet.Cells(2, k) = str회사우편
                    obj_sheet.Cells(iRow, k) = rs("f_회사우편")
                End If
                ' An address uses two adjacent columns. With only Chk성명 and Chk회사주소 checked,
                ' column A holds f_성명, column B holds f_회사주소1 under str회사주소, and column C holds
                ' f_회사주소2 under str회사주소 & "2".
                If Chk회사주소.Checked = True Then
                    k = k + 1
                    obj_sheet.Cells(2, k) = str회사주소
                    obj_sheet.Cells(iRow, k) = rs("f_회사주소1")
                    k = k + 1
                    obj_sheet.Cells(2, k) = str회사주소 & "2"
                    obj_sheet.Cells(iRow, k) = rs("f_회사주소2")
                End If
                If Chk자택우편.Checked = True Then
                    k = k + 1
                    obj_sheet.Cells(2, k) = str자택우편
                    obj_sheet.Cells(iRow, k) = rs("f_자택우편")
                End If
                If Chk자택주소.Checked = True Then
                    k = k + 1
                    obj_sheet.Cells(2, k) = str자택주소
                    obj_sheet.Cells(iRow, k) = rs("f_자택주소1")
                    k = k + 1
                    obj_sheet.Cells(2, k) = str자택주소 & "2"
                    obj_sheet.Cells(iRow, k) = rs("f_자택주소2")
                End If
                If Chk메모.Checked = True Then
                    k = k + 1
                    obj_sheet.Cells(2, k) = str메모
                    obj_sheet.Cells(iRow, k) = rs("f_메모")
                End If
                If Chk사용자1.Checked = True Then
                    k = k + 1
                    obj_sheet.Cells(2, k) = str사용자1
                    obj_sheet.Cells(iRow, k) = rs("f_사용자1")
                End If
                If Chk사용자2.Checked = True Then
                    k = k + 1
                    obj_sheet.Cells(2, k) = str사용자2
                    obj_sheet.Cells(iRow, k) = rs("f_사용자2")
                End If
                If Chk사용자3.Checked = True Then
                    k = k + 1
                    obj_sheet.Cells(2, k) = str사용자3
                    obj_sheet.Cells(iRow, k) = rs("f_사용자3")
                End If
                If Chk사용자4.Checked = True Then
                    k = k + 1
                    obj_sheet.Cells(2, k) = str사용자4
                    obj_sheet.Cells(iRow, k) = rs("f_사용자4")
                End If
                If Chk사용자5.Checked = True Then
                    k = k + 1
                    obj_sheet.Cells(2, k) = str사용자5
                    obj_sheet.Cells(iRow, k) = rs("f_사용자5")
                End If
                If Chk사용자6.Checked = True Then
                    k = k + 1
                    obj_sheet.Cells(2, k) = str사용자6
                    obj_sheet.Cells(iRow, k) = rs("f_사용자6")
                End If
                ' These two headers are fixed literals rather than T_JusoName captions. There is
                ' no blank check here, so an empty f_입력일 produces "..".
                If Chk입력일.Checked = True Then
                    k = k + 1
                    obj_sheet.Cells(2, k) = "입력일"
                    obj_sheet.Cells(iRow, k) = Mid(rs("f_입력일"), 1, 4) & "." & Mid(rs("f_입력일"), 5, 2) & "." & Mid(rs("f_입력일"), 7, 2)
                End If
                If Chk수정일.Checked = True Then
                    k = k + 1
                    obj_sheet.Cells(2, k) = "수정일"
                    obj_sheet.Cells(iRow, k) = Mid(rs("f_수정일"), 1, 4) & "." & Mid(rs("f_수정일"), 5, 2) & "." & Mid(rs("f_수정일"), 7, 2)
                End If

                ' Resets the column counter so that the next record starts again in column A.
                k = 0
            End While
            ' Closing the reader here, before Excel is shown, frees the connection for later
            ' queries.
            rs.Close()
            ' On failure the Catch below skips this line and quits the partly filled Excel
            ' instance instead.
            obj_excel.Visible = True '목록을 보이게 설정

        Catch ex As Exception
            ' Closes whichever readers are still open. DisplayAlerts is then turned off so that
            ' Quit closes the unsaved, partly filled workbook without a save prompt.
            If rs2 IsNot Nothing AndAlso Not rs2.IsClosed Then rs2.Close()
            If rs IsNot Nothing AndAlso Not rs.IsClosed Then rs.Close()
            If obj_excel IsNot Nothing Then
                obj_excel.DisplayAlerts = False
                obj_excel.Quit()
            End If
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the same template layout as A그룹별출력루틴, but takes the records from the rows selected in
    ''' frmJusoMain.GrdJuso and looks each one up in T_Juso by the id in grid column 0. Each grid
    ''' row gets one new reader, which is closed before the next row is read.
    ''' </summary>
    Public Sub B선택한영역출력루틴()
        Dim rptfile, filename As String
        Dim obj_excel, obj_workbook, obj_workbooks, obj_worksheets, obj_sheet As Object
        Dim rs, rs2 As OleDb.OleDbDataReader
        Dim iRow, k As Integer
        Dim 선택된시작행, 선택된끝행 As Integer
        Dim 현재행 As Integer
        Dim str명함_id As String
        ' Same template and output file as A그룹별출력루틴, so a failed copy likewise stops the export
        ' before Excel is started.
        rptfile = My.Application.Info.DirectoryPath & "\rptjusoxls.rpt"
        filename = My.Application.Info.DirectoryPath & "\report\주소록출력.xls"
        Try
            System.IO.File.Copy(rptfile, filename, True)
        Catch ex As Exception
            MsgBox(ex.ToString)
            Exit Sub
        End Try

        Try
            'EXCEL 문서 오픈
            obj_excel = CreateObject("excel.application")
            obj_workbooks = obj_excel.Workbooks  '분석템플리트에 맞는 object 만들기
            obj_workbook = obj_workbooks
            obj_workbook = obj_workbooks.open(filename)
            obj_worksheets = obj_workbook.Worksheets
            obj_sheet = obj_worksheets.Item(1)  'worksheets object 만들기

            obj_excel.Visible = False '목록을 숨기는 옵션 설정

            obj_sheet.Cells(1, 1) = "명함관리/주소록"

            선택된시작행 = frmJusoMain.GrdJuso.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            선택된끝행 = frmJusoMain.GrdJuso.Rows.GetLastRow(DataGridViewElementStates.Selected)
            If Db_Open_Plag = False Then Call DbOpen()
            ' Same layout as the group export: title in row 1, headers in row 2, and data from row
            ' 3.
            iRow = 2 '출력할 첫행을 지정해준다
            k = 0 '출력될 column 위치
            ' Walks every row index from the first selected to the last selected, inclusive. For
            ' example, a selection of grid rows 2 and 5 covers rows 2, 3, 4 and 5, which land on
            ' sheet rows 3 to 6.
            For 현재행 = 선택된시작행 To 선택된끝행
                ' iRow is increased before the lookup, so a grid row whose id matches no T_Juso
                ' row still uses up a sheet row and leaves it blank.
                iRow = iRow + 1
                ' The id is read from the first grid column, and surrounding spaces are trimmed.
                str명함_id = Trim(frmJusoMain.GrdJuso.Item(0, 현재행).Value)
                ' Matches the row whose f_id, converted with the SQL str() function, equals the
                ' grid id passed through the VB Str function. The match is made on the converted
                ' text on both sides.
                rs = db.ExecuteReader("Select * from T_Juso where str(f_id) = '" & Str(str명함_id) & "'")
                If rs.Read Then
                    ' This column-building block matches A그룹별출력루틴 item for item. A change to
                    ' column order or formatting needs to be made in both routines to keep the two
                    ' exports alike.
                    If Chk그룹.Checked = True Then
                        k = k + 1
                        obj_sheet.Cells(2, k) = str그룹
                        rs2 = db.ExecuteReader2("Select f_이름 from T_Categori where f_소속 = '주소록' and f_코드 = '" + rs("f_그룹") + "'")
                        If rs2.Read Then
                            obj_sheet.Cells(iRow, k) = rs2("f_이름")
                        End If
                        rs2.Close()
                    End If
                    If Chk성명.Checked = True Then
                        k = k + 1
                        obj_sheet.Cells(2, k) = str성명
                        obj_sheet.Cells(iRow, k) = rs("f_성명")
                    End If
                    If Chk직책.Checked = True Then
                        k = k + 1
                        obj_sheet.Cells(2, k) = str직책
                        obj_sheet.Cells(iRow, k) = rs("f_직책")
                    End If
                    If Chk회사명.Checked = True Then
                        k = k + 1
                        obj_sheet.Cells(2, k) = str회사명
                        obj_sheet.Cells(iRow, k) = rs("f_회사명")
                    End If
                    If Chk부서.Checked = True Then
                        k = k + 1
                        obj_sheet.Cells(2, k) = str부서
                        obj_sheet.Cells(iRow, k) = rs("f_부서")
                    End If
                    If Chk회사전화.Checked = True Then
                        k = k + 1
                        obj_sheet.Cells(2, k) = str회사전화
                        obj_sheet.Cells(iRow, k) = rs("f_회사전화")
                    End If
                    If Chk자택전화.Checked = True Then
                        k = k + 1
                        obj_sheet.Cells(2, k) = str자택전화
                        obj_sheet.Cells(iRow, k) = rs("f_자택전화")
                    End If
                    If Chk휴대폰.Checked = True Then
                        k = k + 1
                        obj_sheet.Cells(2, k) = str휴대폰
                        obj_sheet.Cells(iRow, k) = rs("f_휴대폰")
                    End If
                    If Chk팩스.Checked = True Then
                        k = k + 1
                        obj_sheet.Cells(2, k) = str팩스
                        obj_sheet.Cells(iRow, k) = rs("f_팩스")
                    End If
                    If Chk홈페이지.Checked = True Then
                        k = k + 1
                        obj_sheet.Cells(2, k) = str홈페이지
                        obj_sheet.Cells(iRow, k) = rs("f_홈페이지")
                    End If
                    If Chk이메일.Checked = True Then
                        k = k + 1
                        obj_sheet.Cells(2, k) = str이메일
                        obj_sheet.Cells(iRow, k) = rs("f_이메일")
                    End If
                    If Chk생일.Checked = True Then
                        k = k + 1
                        obj_sheet.Cells(2, k) = str생일
                        If Trim(rs("f_생일")) = "" Then
                            obj_sheet.Cells(iRow, k) = ""
                        Else
                            If Trim(rs("f_생일음력")) = "1" Then
                                obj_sheet.Cells(iRow, k) = Mid(rs("f_생일"), 1, 4) & "." & Mid(rs("f_생일"), 5, 2) & "." & Mid(rs("f_생일"), 7, 2) & "(음)"
                            Else
                                obj_sheet.Cells(iRow, k) = Mid(rs("f_생일"), 1, 4) & "." & Mid(rs("f_생일"), 5, 2) & "." & Mid(rs("f_생일"), 7, 2)
                            End If
                        End If
                    End If
                    If Chk기념일.Checked = True Then
                        k = k + 1
                        obj_sheet.Cells(2, k) = str기념일
                        If Trim(rs("f_기념일")) = "" Then
                            obj_sheet.Cells(iRow, k) = ""
                        Else
                            If Trim(rs("f_기념일음력")) = "1" Then
                                obj_sheet.Cells(iRow, k) = Mid(rs("f_기념일"), 1, 4) & "." & Mid(rs("f_기념일"), 5, 2) & "." & Mid(rs("f_기념일"), 7, 2) & "(음)"
                            Else
                                obj_sheet.Cells(iRow, k) = Mid(rs("f_기념일"), 1, 4) & "." & Mid(rs("f_기념일"), 5, 2) & "." & Mid(rs("f_기념일"), 7, 2)
                            End If
                        End If
                    End If
                    If Chk회사우편.Checked = True Then
                        k = k + 1
                        obj_sheet.Cells(2, k) = str회사우편
                        obj_sheet.Cells(iRow, k) = rs("f_회사우편")
                    End If
                    If Chk회사주소.Checked = True Then
                        k = k + 1
                        obj_sheet.Cells(2, k) = str회사주소
                        obj_sheet.Cells(iRow, k) = rs("f_회사주소1")
                        k = k + 1
                        obj_sheet.Cells(2, k) = str회사주소 & "2"
                        obj_sheet.Cells(iRow, k) = rs("f_회사주소2")
                    End If
                    If Chk자택우편.Checked = True Then
                        k = k + 1
                        obj_sheet.Cells(2, k) = str자택우편
                        obj_sheet.Cells(iRow, k) = rs("f_자택우편")
                    End If
                    If Chk자택주소.Checked = True Then
                        k = k + 1
                        obj_sheet.Cells(2, k) = str자택주소
                        obj_sheet.Cells(iRow, k) = rs("f_자택주소1")
                        k = k + 1
                        obj_sheet.Cells(2, k) = str자택주소 & "2"
                        obj_sheet.Cells(iRow, k) = rs("f_자택주소2")
                    End If
                    If Chk메모.Checked = True Then
                        k = k + 1
                        obj_sheet.Cells(2, k) = str메모
                        obj_sheet.Cells(iRow, k) = rs("f_메모")
                    End If
                    If Chk사용자1.Checked = True Then
                        k = k + 1
                        obj_sheet.Cells(2, k) = str사용자1
                        obj_sheet.Cells(iRow, k) = rs("f_사용자1")
                    End If
                    If Chk사용자2.Checked = True Then
                        k = k + 1
                        obj_sheet.Cells(2, k) = str사용자2
                        obj_sheet.Cells(iRow, k) = rs("f_사용자2")
                    End If
                    If Chk사용자3.Checked = True Then
                        k = k + 1
                        obj_sheet.Cells(2, k) = str사용자3
                        obj_sheet.Cells(iRow, k) = rs("f_사용자3")
                    End If
                    If Chk사용자4.Checked = True Then
                        k = k + 1
                        obj_sheet.Cells(2, k) = str사용자4
                        obj_sheet.Cells(iRow, k) = rs("f_사용자4")
                    End If
                    If Chk사용자5.Checked = True Then
                        k = k + 1
                        obj_sheet.Cells(2, k) = str사용자5
                        obj_sheet.Cells(iRow, k) = rs("f_사용자5")
                    End If
                    If Chk사용자6.Checked = True Then
                        k = k + 1
                        obj_sheet.Cells(2, k) = str사용자6
                        obj_sheet.Cells(iRow, k) = rs("f_사용자6")
                    End If
                    If Chk입력일.Checked = True Then
                        k = k + 1
                        obj_sheet.Cells(2, k) = "입력일"
                        obj_sheet.Cells(iRow, k) = Mid(rs("f_입력일"), 1, 4) & "." & Mid(rs("f_입력일"), 5, 2) & "." & Mid(rs("f_입력일"), 7, 2)
                    End If
                    If Chk수정일.Checked = True Then
                        k = k + 1
                        obj_sheet.Cells(2, k) = "수정일"
                        obj_sheet.Cells(iRow, k) = Mid(rs("f_수정일"), 1, 4) & "." & Mid(rs("f_수정일"), 5, 2) & "." & Mid(rs("f_수정일"), 7, 2)
                    End If

                    ' Resets the column counter only after a record was found. When no record is
                    ' found, k is still 0 from the previous reset.
                    k = 0
                End If
                ' The per-row reader is closed here on every pass, found or not, before the next
                ' iteration opens a new one.
                rs.Close()
            Next
            obj_excel.Visible = True '목록을 보이게 설정
        Catch ex As Exception
            ' Same cleanup as in A그룹별출력루틴: open readers are closed, and the hidden Excel instance
            ' is quit without a save prompt.
            If rs2 IsNot Nothing AndAlso Not rs2.IsClosed Then rs2.Close()
            If rs IsNot Nothing AndAlso Not rs.IsClosed Then rs.Close()
            If obj_excel IsNot Nothing Then
                obj_excel.DisplayAlerts = False
                obj_excel.Quit()
            End If
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Checks all 26 output items. The new state reaches the INI file only when btn출력_Click
    ''' completes an export.
    ''' </summary>
    Private Sub btn전체선택_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn전체선택.Click
        Chk그룹.Checked = True
        Chk성명.Checked = True
        Chk휴대폰.Checked = True
        Chk회사명.Checked = True
        Chk직책.Checked = True
        Chk부서.Checked = True
        Chk회사전화.Checked = True
        Chk자택전화.Checked = True
        Chk팩스.Checked = True
        Chk홈페이지.Checked = True
        Chk이메일.Checked = True
        Chk생일.Checked = True
        Chk기념일.Checked = True
        Chk회사우편.Checked = True
        Chk회사주소.Checked = True
        Chk자택우편.Checked = True
        Chk자택주소.Checked = True
        Chk메모.Checked = True

        Chk사용자1.Checked = True
        Chk사용자1.Checked = True
        Chk사용자2.Checked = True
        Chk사용자3.Checked = True
        Chk사용자4.Checked = True
        Chk사용자5.Checked = True
        Chk사용자6.Checked = True
        Chk입력일.Checked = True
        Chk수정일.Checked = True
    End Sub

    ''' <summary>
    ''' Clears all 26 output items. Until at least one is checked again, btn출력_Click refuses to
    ''' export.
    ''' </summary>
    Private Sub btn전체해제_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn전체해제.Click
        Chk그룹.Checked = False
        Chk성명.Checked = False
        Chk휴대폰.Checked = False
        Chk회사명.Checked = False
        Chk직책.Checked = False
        Chk부서.Checked = False
        Chk회사전화.Checked = False
        Chk자택전화.Checked = False
        Chk팩스.Checked = False
        Chk홈페이지.Checked = False
        Chk이메일.Checked = False
        Chk생일.Checked = False
        Chk기념일.Checked = False
        Chk회사우편.Checked = False
        Chk회사주소.Checked = False
        Chk자택우편.Checked = False
        Chk자택주소.Checked = False
        Chk메모.Checked = False

        Chk사용자1.Checked = False
        Chk사용자1.Checked = False
        Chk사용자2.Checked = False
        Chk사용자3.Checked = False
        Chk사용자4.Checked = False
        Chk사용자5.Checked = False
        Chk사용자6.Checked = False
        Chk입력일.Checked = False
        Chk수정일.Checked = False
    End Sub


End Class
