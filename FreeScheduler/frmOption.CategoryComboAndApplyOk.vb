' Fills the schedule category combo box from the database, and saves option changes through the
' apply and OK buttons, which both call ChangeSave.
Imports System.Data.OleDb
Partial Public Class frmOption
    Inherits System.Windows.Forms.Form

    Sub cmb카테고리조회()
        If Db_Open_Plag = False Then DbOpen()
        Dim dr As OleDbDataReader = db.ExecuteReader("Select * from T_Categori where f_소속 = '일정' order by f_이름")
        cmb카테고리.Items.Clear()
        Do While dr.Read
            ' A blank category name is listed as "없음".
            cmb카테고리.Items.Add(IIf(dr("f_이름") = "", "없음", dr("f_이름")))
        Loop
        dr.Close()
        cmb카테고리.SelectedIndex = 0
        cmb카테고리.Tag = "i0"
    End Sub

    Private Sub btn적용_Click(sender As System.Object, e As System.EventArgs) Handles btn적용.Click
        ' Apply disables itself and clears Change_Plag after saving, leaving the form open.
        btn적용.Enabled = False
        ChangeSave()
        Change_Plag = False
    End Sub

    Private Sub BtnOk_Click(sender As System.Object, e As System.EventArgs) Handles BtnOk.Click
        ChangeSave()
        Close()
    End Sub
End Class
