' Lets the user choose a drive setting, kept in an INI file, and an odd-row background colour with
' an on/off flag, kept in the T_JusoOption table. On load, the form fills the drive list and reads
' both stores. OptSave writes both back and then asks frmJusoMain to refresh through SUB그룹변경조회. OK
' saves and closes, the apply button saves and keeps the form open, and Cancel closes without
' saving. Each database path first opens the shared connection when Db_Open_Plag is False.
Imports System.Data.OleDb

Public Class frmJusoOption

    Private Sub frmJusoOption_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        With CmbDriver
            .Items.Add("프리스케줄러가 실행되는 드라이브")
            .Items.Add("A:\")
            .Items.Add("B:\")
            .Items.Add("C:\")
            .Items.Add("D:\")
            .Items.Add("E:\")
            .Items.Add("F:\")
            .Items.Add("G:\")
            .Items.Add("H:\")
            .Items.Add("I:\")
            .Items.Add("J:\")
            .Items.Add("K:\")
            .Items.Add("L:\")
            .Items.Add("M:\")
            .Items.Add("N:\")
            .Items.Add("O:\")
            .Items.Add("P:\")
            .Items.Add("Q:\")
            .Items.Add("R:\")
            .Items.Add("S:\")
            .Items.Add("T:\")
            .Items.Add("U:\")
            .Items.Add("V:\")
            .Items.Add("W:\")
            .Items.Add("X:\")
            .Items.Add("Y:\")
            .Items.Add("Z:\")



        End With

        ' The stored marker "fsd" stands for the first list entry rather than a drive letter. Any
        ' other stored text is shown as it is, with null characters stripped.
        Dim UserOption As String = ReadIni(IniFileName, "fsched", "str사진드라이브", "")
        If UserOption = "fsd" Then
            CmbDriver.SelectedIndex = 0
        Else
            CmbDriver.Text = ReadIni(IniFileName, "fsched", "str사진드라이브", "").Replace(vbNullChar, "")
        End If

        If Db_Open_Plag = False Then DbOpen()

        Dim rs As OleDbDataReader
        rs = db.ExecuteReader("Select * from T_JusoOption")
        ' Only the first row is read. If the table is empty, the label and checkbox keep their
        ' designer values.
        If rs.Read Then
            ' The colour is stored as the integer ARGB value that OptSave writes.
            lbl주소록배경색홀수줄.BackColor = Color.FromArgb(rs("f_주소록홀수줄배경색"))
            chk주소록배경색홀수줄.Checked = IIf(Trim(rs("f_주소록홀수줄배경색여부")) = "1", True, False)
        End If

        rs.Close()

    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        OptSave()
        Me.Close()
    End Sub

    Private Sub OptSave()
        Dim rcnt As Integer
        Dim sqlstring As String

        If Db_Open_Plag = False Then DbOpen()

        ' Index 0 is saved as "fsd" so that loading can re-select that entry by index instead of
        ' by text.
        If CmbDriver.SelectedIndex = 0 Then
            WriteIni(IniFileName, "fsched", "str사진드라이브", "fsd")
        Else
            WriteIni(IniFileName, "fsched", "str사진드라이브", CmbDriver.Text)
        End If

        ' The statement has no WHERE clause, so every row of T_JusoOption gets these values. Str
        ' puts a leading space before non-negative numbers, which Trim removes.
        sqlstring = "Update T_JusoOption set " & _
             "f_주소록홀수줄배경색 = '" & Trim(Str(lbl주소록배경색홀수줄.BackColor.ToArgb)) & "'," & _
             "f_주소록홀수줄배경색여부 = '" & IIf(chk주소록배경색홀수줄.Checked = True, "1", "0") & "'"

        rcnt = db.ExecuteNonQuery(sqlstring)

        ' The apply button stays disabled until the drive selection changes again.
        btn적용.Enabled = False

        frmJusoMain.SUB그룹변경조회()

    End Sub

    Private Sub btn적용_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn적용.Click
        OptSave()
    End Sub

    Private Sub CmbDriver_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbDriver.SelectedIndexChanged
        ' Only a drive change re-enables apply; changing the colour or the checkbox does not.
        btn적용.Enabled = True
    End Sub

    Private Sub chk주소록배경색홀수줄_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk주소록배경색홀수줄.CheckedChanged
        ' The colour label is usable only while the checkbox is ticked.
        If chk주소록배경색홀수줄.Checked Then
            lbl주소록배경색홀수줄.Enabled = True
        Else
            lbl주소록배경색홀수줄.Enabled = False
        End If

    End Sub

    Private Sub lbl주소록배경색홀수줄_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl주소록배경색홀수줄.Click

        If colordialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            lbl주소록배경색홀수줄.BackColor = colordialog.Color
        End If

    End Sub

    Private Sub TabPage1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage1.Click

    End Sub

    Private Sub btn초기화_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn초기화.Click
        ' Puts back a fixed ARGB colour; it is stored only when the user saves.
        lbl주소록배경색홀수줄.BackColor = Color.FromArgb(-1572890)
    End Sub
End Class
