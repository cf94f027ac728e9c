Imports Protects

Public Class frmLogin
    ''' <summary>
    ''' strPass holds the protected master password handed to ShowDialog; strGubun picks the failure
    ''' mode: "tray" and "기타" only close the form with blnPass_Plag False, while any other value
    ''' ends the whole application.
    ''' </summary>
    Private strPass, strGubun As String
    ''' <summary>
    ''' Counts wrong entries from zero; the fourth miss triggers the lockout branch.
    ''' </summary>
    Private CheckNum As Short
    ''' <summary>
    ''' Set by the button handlers once they have settled the outcome, so FormClosing skips its own
    ''' deny-or-exit branching.
    ''' </summary>
    Private Cmd_Plag As Boolean
    ''' <summary>
    ''' The fields are assigned before the modal show so that Load and the handlers see them.
    ''' </summary>
    Public Overloads Sub ShowDialog(ByVal parent As System.Windows.Forms.IWin32Window, ByVal impass As String, ByVal imGubun As String)
        strPass = impass
        strGubun = imGubun
        Me.ShowDialog(parent)
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Try
            Dim strMaster As String
            Dim DeCtypt As New DesPr("YOUR_DES_KEY")
            ' The stored value is decrypted with DesPr and compared as plain text with what the
            ' user typed.
            strMaster = DeCtypt.UnProtectSt(strPass, "YOUR_DES_SALT")
            If txtPass.Text = strMaster Then
                Cmd_Plag = True
                blnPass_Plag = True
                Me.Close()
            Else
                MsgBox("비밀번호가 틀렸습니다.", MsgBoxStyle.OkOnly, "에러메시지")
                CheckNum = CheckNum + 1
                ' Three misses leave CheckNum at 3, and the next miss makes it 4 and ends the
                ' attempt.
                If CheckNum = 4 Then
                    If strGubun = "tray" Then
                        blnPass_Plag = False
                        MsgBox("시도 횟수가 지나 실행할 수 없습니다.", MsgBoxStyle.OkOnly, "실행실패")
                        Me.Close()
                    ElseIf strGubun = "기타" Then
                        blnPass_Plag = False
                        MsgBox("시도 횟수가 지나 실행할 수 없습니다.", MsgBoxStyle.OkOnly, "실행실패")
                        Me.Close()
                    Else
                        MsgBox("시도 횟수가 지나 종료됩니다.", MsgBoxStyle.OkOnly, "종료")
                        Me.Dispose()
                        Cmd_Plag = True
                        End
                    End If
                End If
                ' Selecting the rejected text lets the next attempt overwrite it directly.
                txtPass.SelectAll()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Cmd_Plag = True
        If strGubun = "tray" Then
            blnPass_Plag = False
            Me.Close()
        ElseIf strGubun = "기타" Then
            blnPass_Plag = False
            Me.Close()
        Else
            Me.Dispose()
            End
        End If
    End Sub

    Private Sub frmLogin_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Closing by the title bar or Alt+F4 reaches here with Cmd_Plag False, so tray and 기타 deny
        ' access while other modes end the application.
        If Cmd_Plag = False Then
            If strGubun = "tray" Then
                blnPass_Plag = False
            ElseIf strGubun = "기타" Then
                blnPass_Plag = False
            Else
                Me.Dispose()
                End
            End If
        End If
        Me.Dispose()
    End Sub

    Private Sub frmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' In VB, Nothing compares equal to "", so the plain ShowDialog without arguments is also
        ' treated as tray and shifted up 150 pixels.
        If strGubun = "" Then
            Me.Top = Me.Top - 150
            strGubun = "tray"
        Else
            Me.StartPosition = FormStartPosition.CenterScreen
        End If
        Me.TopMost = True
    End Sub

    Private m_FormLoaded As Boolean
    Private Sub frmLogin_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        m_FormLoaded = True
        txtPass.Text = String.Empty
    End Sub

    Private Sub txtPass_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPass.GotFocus
        ' m_FormLoaded stays False until Shown, so any focus before then sends a backspace and
        ' empties the box.
        If Not m_FormLoaded Then
            SendKeys.Send(Chr(Keys.Back))
            txtPass.Text = String.Empty
        End If
    End Sub

    Private Sub txtPass_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPass.TextChanged

    End Sub
End Class
