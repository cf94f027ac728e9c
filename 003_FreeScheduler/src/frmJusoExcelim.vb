Partial Public Class frmJusoExcelim
    Inherits System.Windows.Forms.Form

    Friend WithEvents pnlExcel As System.Windows.Forms.Panel
    Friend WithEvents GrdJuso As System.Windows.Forms.DataGridView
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

    ''' <summary>
    ''' Fills the default-group list with the address-book categories, in name order, and selects
    ''' the first one.
    ''' </summary>
    Sub cmb기본그룹조회()

        ' Opens the shared connection only when the flag says it is not open yet, so repeated
        ' calls reuse one connection.
        If Db_Open_Plag = False Then DbOpen()

        Dim DataReader As OleDb.OleDbDataReader

        DataReader = db.ExecuteReader("Select * from T_Categori where f_소속 = '주소록' order by f_이름")
        ' Cleared first so that calling this again replaces the list instead of appending
        ' duplicates.
        Cmb기본그룹.Items.Clear()

        While DataReader.Read()
            Cmb기본그룹.Items.Add(DataReader("f_이름"))
        End While

        DataReader.Close()

        ' At least one 주소록 category must exist; with an empty result, index 0 raises
        ' ArgumentOutOfRangeException.
        Cmb기본그룹.SelectedIndex = 0

    End Sub

    Private Sub frmJusoExcelim_FormClosing(sender As Object, e As FormClosingEventArgs)
        ' Disposing on close means a closed instance cannot be shown again; open a new form each
        ' time.
        Dispose()
    End Sub


    Private Sub frmJusoExcelim_Load(sender As Object, e As EventArgs)

        GrdJuso.Top = 32
        GrdJuso.Left = 1
        GrdJuso.Height = 268
        GrdJuso.Width = 2781

        Call GrdJuso초기화()
        Call Cmb위치초기화()
        Call Cmb내용불러옴()

        cmb기본그룹조회()

        ' No SelectedIndex is set here, so the honorific stays empty until the user picks one.
        Cmb기본라벨존칭.Items.Add("님")
        Cmb기본라벨존칭.Items.Add("귀하")
        Cmb기본라벨존칭.Items.Add("선생님")

    End Sub

End Class
