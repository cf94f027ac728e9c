' A Windows form that reads the first sheet of a spreadsheet into GrdJuso through late-bound Excel
' automation, and fills its default-group list from the T_Categori table. On load it places the
' grid, calls GrdJuso초기화, Cmb위치초기화 and Cmb내용불러옴 in that order, then fills Cmb기본그룹 and Cmb기본라벨존칭.
' The shared connection is opened only when Db_Open_Plag reports it closed. Closing the form
' disposes it.
Partial Public Class frmJusoExcelim
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents pnlExcel As System.Windows.Forms.Panel
    Friend WithEvents GrdJuso As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' Cmb0 to Cmb26 make 27 boxes, the same count as the columns 엑셀불러오기 reads from each sheet row.
    ''' </summary>
    Friend WithEvents Cmb1 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb2 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb3 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb4 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb5 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb6 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb7 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb8 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb9 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb10 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb11 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb12 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb13 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb14 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb15 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb16 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb17 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb18 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb19 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb20 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb21 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb22 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb23 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb24 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb25 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb0 As System.Windows.Forms.ComboBox
    Friend WithEvents btn닫기 As System.Windows.Forms.Button
    Friend WithEvents btn저장 As System.Windows.Forms.Button
    Friend WithEvents btn파일열기 As System.Windows.Forms.Button
    Friend WithEvents btn선택건수제거 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Cmb기본그룹 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb기본라벨존칭 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtp기본입력일 As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtn자택 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtn회사 As System.Windows.Forms.RadioButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbl로딩건수 As System.Windows.Forms.Label
    Friend WithEvents Cmb26 As System.Windows.Forms.ComboBox
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents OFDial As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label9 As System.Windows.Forms.Label

    Sub cmb기본그룹조회()

        ' The connection is shared, so it is opened only when the flag says it is not open yet.
        If Db_Open_Plag = False Then DbOpen()

        Dim DataReader As OleDb.OleDbDataReader

        ' The reader must be closed after reading, before the shared connection can run another
        ' command.
        DataReader = db.ExecuteReader("Select * from T_Categori where f_소속 = '주소록' order by f_이름")
        ' Clearing first stops a repeated call from listing each group twice.
        Cmb기본그룹.Items.Clear()

        While DataReader.Read()
            Cmb기본그룹.Items.Add(DataReader("f_이름"))
        End While

        DataReader.Close()

        ' Selects the first 주소록 category; with an empty result nothing is selected.
        If Cmb기본그룹.Items.Count > 0 Then Cmb기본그룹.SelectedIndex = 0

    End Sub

    Private Sub frmJusoExcelim_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Once disposed, this instance can't be shown again, so each opening needs a new form.
        Dispose()
    End Sub


    Private Sub frmJusoExcelim_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' These fixed values replace the grid's designer position and size every time the form
        ' loads.
        GrdJuso.Top = 32
        GrdJuso.Left = 1
        GrdJuso.Height = 268
        GrdJuso.Width = 2781

        ' The grid is set up before the combo boxes are filled.
        Call GrdJuso초기화()
        Call Cmb위치초기화()
        Call Cmb내용불러옴()

        cmb기본그룹조회()

        ' The items are appended without a selection, so the honorific box starts empty until the
        ' user picks one.
        Cmb기본라벨존칭.Items.Add("님")
        Cmb기본라벨존칭.Items.Add("귀하")
        Cmb기본라벨존칭.Items.Add("선생님")

    End Sub

    Private Sub btn파일열기_Click(sender As Object, e As EventArgs) Handles btn파일열기.Click
        ' Clearing the name keeps the dialog from offering the last chosen file.
        OFDial.FileName = ""
        OFDial.Filter = "엑셀파일 (*.xls;*.xlsx)|*.xls;*.xlsx|모든파일 (*.*)|*.*"
        ' On cancel the grid and count label keep their current contents.
        If OFDial.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
        엑셀불러오기(OFDial.FileName)
    End Sub

    ''' <summary>
    ''' Loads the first sheet of the spreadsheet into GrdJuso from its first row: sheet columns 1
    ''' to 27 go to grid columns 0 to 26, one grid row per sheet row, up to the first empty row.
    ''' Titles and headers come in as rows too; btn선택건수제거 takes them out.
    ''' </summary>
    Sub 엑셀불러오기(ByVal strFile As String)
        ' Declaring these as Object makes every Excel call late-bound, so no interop reference is
        ' needed at compile time.
        Dim xlApp, xlBook, xlSheet As Object
        Dim iRow, iCol As Integer
        ' An upper bound of 26 gives 27 slots, indexes 0 to 26, one for each column read.
        Dim 값(26) As Object
        Dim bln빈줄 As Boolean

        Try
            Me.Cursor = Cursors.WaitCursor
            ' The grid is cleared before Excel starts, so a failure partway leaves only the rows
            ' read before it.
            GrdJuso.Rows.Clear()
            ' This starts a new Excel process. If Excel is not installed the call throws, and the
            ' message box below reports it.
            xlApp = CreateObject("excel.application")
            xlBook = xlApp.Workbooks.Open(strFile)
            ' Worksheets are counted from 1, so item 1 is the first sheet.
            xlSheet = xlBook.Worksheets.Item(1)
            iRow = 1
            Do
                bln빈줄 = True
                For iCol = 0 To 26
                    값(iCol) = xlSheet.Cells(iRow, iCol + 1).Value
                    ' Appending an empty string turns an empty cell's Nothing into a string. A row
                    ' that is blank or spaces in all 27 columns therefore counts as empty.
                    If Trim(값(iCol) & "") <> "" Then bln빈줄 = False
                Next
                ' Loading stops at the first empty row, so data below a blank row, say row 5, is
                ' never read.
                If bln빈줄 Then Exit Do
                GrdJuso.Rows.Add(값)
                iRow = iRow + 1
            Loop
            ' False closes the workbook without saving anything back to the file.
            xlBook.Close(False)
            xlApp.Quit()
            lbl로딩건수.Text = "로딩된 자료 : " & GrdJuso.Rows.Count & "건"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        Finally
            ' The Finally block restores the cursor whether the load worked or failed.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

End Class
