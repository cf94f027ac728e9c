' Shows a small information or sponsorship dialog, chosen by a mode string passed to the shadowed
' ShowDialog. The Load handler sets the layout and text for that mode. In sponsorship mode it may
' also append a notice downloaded from the program's site. Closing the form disposes it, so each
' instance is shown only once.
Imports Microsoft.Win32
Imports System.Net
Public Class frmAbout
    Private strGubun As String
    Public Shadows Sub ShowDialog(ByVal parent As System.Windows.Forms.IWin32Window, ByVal imGubun As String)
        ' The mode must be stored before the base ShowDialog raises Load, which reads it. A value
        ' other than the two checked there leaves the title and text empty.
        strGubun = imGubun
        MyBase.ShowDialog(parent)
    End Sub

    Private Sub frmAbout_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' After disposal this instance cannot be shown again, so callers create a new form each
        ' time.
        Me.Dispose()
    End Sub

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim client As New WebClient
        Dim strUpdateTXT As String


        Me.Text = ""
        txt안내.Text = ""
        If strGubun = "정보" Then

            Me.Height = 407
            btn확인.Top = 335
            ' The link label follows the button's top, so both sit on the same row.
            Me.lblLink2.Top = Me.btn확인.Top

            Me.txt안내.ScrollBars = ScrollBars.None

            txt안내.Visible = True
            txt후원.Visible = False
            Me.Text = "프리스케줄러 정보"
            txt안내.Text = vbCrLf & vbCrLf & vbCrLf & "[ 프리스케줄러 안내]" & vbCrLf & vbCrLf & vbCrLf & vbCrLf & _
                           "버전 : 4.1.3  (2016.2.5)" & vbCrLf & vbCrLf & vbCrLf & _
                           "프리스케줄러는 누구나 자유롭게 사용할 수 있는" & vbCrLf & _
                           "무료 프로그램입니다.  제작자는 이 프로그램" & vbCrLf & _
                           "사용으로 인한 어떠한 책임도 지지않습니다." & vbCrLf & vbCrLf & _
                           "이메일 : contact@mail.example" & vbCrLf & vbCrLf & vbCrLf & _
                           "Copyright 2003. 김철수 All rights reserved."

            txt안내.SelectionStart = 0
        ElseIf strGubun = "후원" Then
            txt안내.Visible = True
            txt후원.Visible = False
            Me.Height = 407
            btn확인.Top = 335
            Me.lblLink2.Top = Me.btn확인.Top
            Me.txt안내.Height = 308
            Me.Text = "프리스케줄러 후원 안내"
            txt안내.ScrollBars = ScrollBars.Vertical
            txt안내.Text = vbCrLf & vbCrLf & "프리스케줄러를 사용해 주셔서 감사합니다." & vbCrLf & vbCrLf & vbCrLf & _
                        "후원계좌를 요청하시는 분들이 있어 계좌번호를 공개하지만" & vbCrLf & _
                        "후원하지 않는다고 부담가지실 필요는 전혀없습니다" & vbCrLf & vbCrLf & _
                        "후원자와 후원하지 않은 사람의 차이도 없습니다." & vbCrLf & vbCrLf & vbCrLf & _
                        "후원 하신분은 감사인사를 드릴 수 있도록 " & vbCrLf & _
                        "아래 이메일로 꼭 연락 주시면 좋겠습니다." & vbCrLf & vbCrLf & vbCrLf & _
                        "후원계좌 : 국민은행 000000-00-000000 " & vbCrLf & vbCrLf & _
                        "예금주 : 김철수" & vbCrLf & vbCrLf & _
                        "이메일 : contact@mail.example" & vbCrLf

            ' Lets the dialog paint the static text before the blocking download starts.
            Application.DoEvents()
            If My.Computer.Network.IsAvailable Then
                Try
                    strUpdateTXT = client.DownloadString("http://www.homepage.example/fshuwon.txt")
                    ' The downloaded text is appended only when its first three characters match a
                    ' fixed marker; anything else is dropped. Errors other than WebException are
                    ' not caught here.
                    If Mid(strUpdateTXT, 1, 3) = "이영희" Then
                        txt안내.Text = txt안내.Text & vbCrLf & strUpdateTXT
                    End If
                Catch ex As WebException
                    ' The static text alone is shown when the server cannot be reached.
                End Try
            End If

            txt안내.SelectionStart = 0
        End If
        btn확인.Focus()
    End Sub

    Private Sub btn확인_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn확인.Click
        Me.Close()
    End Sub

    Private Sub lblLink2_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblLink2.LinkClicked
        ' Passes the program's site address to Process_Start_Link.
        Process_Start_Link("http://www.homepage.example")
    End Sub

End Class
