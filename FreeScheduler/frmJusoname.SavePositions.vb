' Saves the address-book field layout settings from this form's controls into T_JusoName, where
' each kind of setting is kept in rows selected by f_구분 and each field has its own column. One
' method writes three kinds of rows in turn. The combo texts go to the '위치' rows, the checkbox
' states go to the '길이' rows as '0' or '1', and the combo Tag values go to the '탭순서' rows. After
' all three writes, the settings are reloaded on this form and on frmJusoMain. Any exception ends
' the sequence and is shown to the user.
Imports System.Data.OleDb
Imports FreeScheduler.gtReportCode
Imports System.Runtime.InteropServices
Imports FreeScheduler.mdl1

Imports System.Data.SqlClient
Imports Microsoft.Reporting.WinForms


Partial Public Class frmJusoname
    Inherits System.Windows.Forms.Form

#Region "위치"
    ''' <summary>
    ''' The three UPDATE statements run one after another with no transaction. If a later one
    ''' throws, the earlier ones stay written and both reloads are skipped.
    ''' </summary>
    Private Sub Save위치()
        Dim sSQL As String
        Dim r As Integer
        Try
            ' The connection is opened only when the flag reports it closed, and every
            ' ExecuteNonQuery below goes through db after this check.
            If Db_Open_Plag = False Then DbOpen()
            ' Every value is placed inside single quotes with embedded quotes doubled. For
            ' example, a name like O'Neil appears as O''Neil in the statement text and is stored
            ' as O'Neil. Both the company and home postal columns take cmb우편, while the two
            ' address columns take cmb주소 and cmb주소b.
            sSQL = "Update T_JusoName set f_그룹 = '" & Replace(cmb그룹.Text, "'", "''") & "',f_성명 = '" & Replace(cmb성명.Text, "'", "''") & "',f_직책 = '" & Replace(cmb직책.Text, "'", "''") & "',f_회사명 = '" & Replace(cmb회사명.Text, "'", "''") & "',f_부서 = '" & Replace(cmb부서.Text, "'", "''") & "',f_회사전화 = '" & Replace(cmb회사전화.Text, "'", "''") & "',f_자택전화 = '" & Replace(cmb자택전화.Text, "'", "''") & "',f_휴대폰 = '" & Replace(cmb휴대폰.Text, "'", "''") & "',f_팩스 = '" & Replace(cmb팩스.Text, "'", "''") & "',f_홈페이지 = '" & Replace(cmb홈페이지.Text, "'", "''") & "',f_이메일 = '" & Replace(cmb이메일.Text, "'", "''") & "',f_생일 = '" & Replace(cmb생일.Text, "'", "''") & "',f_기념일 = '" & Replace(cmb기념일.Text, "'", "''") & "',f_회사우편 = '" & Replace(cmb우편.Text, "'", "''") & "',f_회사주소 = '" & Replace(cmb주소.Text, "'", "''") & "',f_자택우편 = '" & Replace(cmb우편.Text, "'", "''") & "',f_자택주소 = '" & Replace(cmb주소b.Text, "'", "''") & "',f_라벨인쇄 = '" & Replace(cmb라벨인쇄.Text, "'", "''") & "',f_사용자1 = '" & Replace(cmb사용자1.Text, "'", "''") & "',f_사용자2 = '" & Replace(cmb사용자2.Text, "'", "''") & "',f_사용자3 = '" & Replace(cmb사용자3.Text, "'", "''") & "',f_사용자4 = '" & Replace(cmb사용자4.Text, "'", "''") & "',f_사용자5 = '" & Replace(cmb사용자5.Text, "'", "''") & "',f_사용자6 = '" & Replace(cmb사용자6.Text, "'", "''") & "'where f_구분 = '위치'"
            r = db.ExecuteNonQuery(sSQL)

            ' A checked box stores '0' and an unchecked box stores '1', so ticking chk짧게성명 writes
            ' f_성명 = '0'. The single chk짧게우편 sets both postal columns, and chk짧게주소 sets both
            ' address columns.
            sSQL = "Update T_JusoName set f_그룹 = '" & IIf(Me.chk짧게그룹.Checked, "0", "1") & "'," & _
                                         "f_성명 = '" & IIf(Me.chk짧게성명.Checked, "0", "1") & "'," & _
                                         "f_직책 = '" & IIf(Me.chk짧게직책.Checked, "0", "1") & "'," & _
                                         "f_회사명 = '" & IIf(Me.chk짧게회사명.Checked, "0", "1") & "'," & _
                                         "f_부서 = '" & IIf(Me.chk짧게부서.Checked, "0", "1") & "'," & _
                                         "f_회사전화 = '" & IIf(Me.chk짧게회사전화.Checked, "0", "1") & "'," & _
                                         "f_자택전화 = '" & IIf(Me.chk짧게자택전화.Checked, "0", "1") & "'," & _
                                         "f_휴대폰 = '" & IIf(Me.chk짧게휴대폰.Checked, "0", "1") & "'," & _
                                         "f_팩스 = '" & IIf(Me.chk짧게팩스.Checked, "0", "1") & "'," & _
                                         "f_홈페이지 = '" & IIf(Me.chk짧게홈페이지.Checked, "0", "1") & "'," & _
                                         "f_이메일 = '" & IIf(Me.chk짧게이메일.Checked, "0", "1") & "'," & _
                                         "f_생일 = '" & IIf(Me.chk짧게생일.Checked, "0", "1") & "'," & _
                                         "f_기념일 = '" & IIf(Me.chk짧게기념일.Checked, "0", "1") & "'," & _
                                         "f_회사우편 = '" & IIf(Me.chk짧게우편.Checked, "0", "1") & "'," & _
                                         "f_회사주소 = '" & IIf(Me.chk짧게주소.Checked, "0", "1") & "'," & _
                                         "f_자택우편 = '" & IIf(Me.chk짧게우편.Checked, "0", "1") & "'," & _
                                         "f_자택주소 = '" & IIf(Me.chk짧게주소.Checked, "0", "1") & "'," & _
                                         "f_라벨인쇄 = '" & IIf(Me.chk짧게라벨인쇄.Checked, "0", "1") & "'," & _
                                         "f_사용자1 = '" & IIf(Me.chk짧게사용자1.Checked, "0", "1") & "'," & _
                                         "f_사용자2 = '" & IIf(Me.chk짧게사용자2.Checked, "0", "1") & "'," & _
                                         "f_사용자3 = '" & IIf(Me.chk짧게사용자3.Checked, "0", "1") & "'," & _
                                         "f_사용자4 = '" & IIf(Me.chk짧게사용자4.Checked, "0", "1") & "'," & _
                                         "f_사용자5 = '" & IIf(Me.chk짧게사용자5.Checked, "0", "1") & "'," & _
                                         "f_사용자6 = '" & IIf(Me.chk짧게사용자6.Checked, "0", "1") & "'" & _
                                         "where f_구분 = '길이'"
            r = db.ExecuteNonQuery(sSQL)

            ' This statement stores each combo's Tag rather than its Text. It uses the same
            ' column-to-control mapping and quote doubling as the '위치' statement, including cmb우편
            ' for both postal columns.
            sSQL = "Update T_JusoName set f_그룹 = '" & Replace(cmb그룹.Tag, "'", "''") & "'," & _
                                         "f_성명 = '" & Replace(cmb성명.Tag, "'", "''") & "'," & _
                                         "f_직책 = '" & Replace(cmb직책.Tag, "'", "''") & "'," & _
                                         "f_회사명 = '" & Replace(cmb회사명.Tag, "'", "''") & "'," & _
                                         "f_부서 = '" & Replace(cmb부서.Tag, "'", "''") & "'," & _
                                         "f_회사전화 = '" & Replace(cmb회사전화.Tag, "'", "''") & "'," & _
                                         "f_자택전화 = '" & Replace(cmb자택전화.Tag, "'", "''") & "'," & _
                                         "f_휴대폰 = '" & Replace(cmb휴대폰.Tag, "'", "''") & "'," & _
                                         "f_팩스 = '" & Replace(cmb팩스.Tag, "'", "''") & "'," & _
                                         "f_홈페이지 = '" & Replace(cmb홈페이지.Tag, "'", "''") & "'," & _
                                         "f_이메일 = '" & Replace(cmb이메일.Tag, "'", "''") & "'," & _
                                         "f_생일 = '" & Replace(cmb생일.Tag, "'", "''") & "'," & _
                                         "f_기념일 = '" & Replace(cmb기념일.Tag, "'", "''") & "'," & _
                                         "f_회사우편 = '" & Replace(cmb우편.Tag, "'", "''") & "'," & _
                                         "f_회사주소 = '" & Replace(cmb주소.Tag, "'", "''") & "'," & _
                                         "f_자택우편 = '" & Replace(cmb우편.Tag, "'", "''") & "'," & _
                                         "f_자택주소 = '" & Replace(cmb주소b.Tag, "'", "''") & "'," & _
                                         "f_라벨인쇄 = '" & Replace(cmb라벨인쇄.Tag, "'", "''") & "'," & _
                                         "f_사용자1 = '" & Replace(cmb사용자1.Tag, "'", "''") & "'," & _
                                         "f_사용자2 = '" & Replace(cmb사용자2.Tag, "'", "''") & "'," & _
                                         "f_사용자3 = '" & Replace(cmb사용자3.Tag, "'", "''") & "'," & _
                                         "f_사용자4 = '" & Replace(cmb사용자4.Tag, "'", "''") & "'," & _
                                         "f_사용자5 = '" & Replace(cmb사용자5.Tag, "'", "''") & "'," & _
                                         "f_사용자6 = '" & Replace(cmb사용자6.Tag, "'", "''") & "'" & _
                                         "where f_구분 = '탭순서'"
            r = db.ExecuteNonQuery(sSQL)

            ' The reloads run only after all three updates have returned without error, and this
            ' form is refreshed before frmJusoMain.
            frm이름색깔로드()
            frmJusoMain.frm이름색깔위치로드()
        Catch ex As Exception
            ' Any failure, from opening the connection through the reloads, is shown as a warning
            ' box titled with the form's caption. The exception is not rethrown, so the caller
            ' cannot tell from this method whether the save completed.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub


#End Region


End Class
