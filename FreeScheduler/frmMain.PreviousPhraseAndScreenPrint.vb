' Shows an earlier phrase from phrase.txt in Lbl경구 and prints a picture of the main window. The
' phrase routine keeps its position in the ini key int경구순서 and searches backward from it. Printing
' runs in order: the menu click asks for confirmation, the timer tick sets page orientation,
' CaptureScreen fills memoryImage, srcRect and destRect, and the PrintPage handler draws that
' image.
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic.FileIO
Imports System.Text
Imports Microsoft.Office.Interop
Imports System.Threading
Imports System.Drawing.Printing
Imports System.Data.OleDb

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '화면캡쳐 전역 변수 선언

    Private Sub sub이전경구로이동()
        Try
            '이전경구의 순서값 설정함
            Dim int라벨위치 As Integer = CInt(Val(ReadIni(IniFileName, "fsched", "int경구순서", "2")) - 1)
            '동작수만큼 순환실행함
            For i = int라벨위치 To 0 Step -1
                ' Counts lines read, starting at 1, so it can be compared with int라벨위치.
                Dim intLoop01 As Int16 = 0
                '텍스트파일 읽기
                Using MyReader1 As New Microsoft.VisualBasic.FileIO.TextFieldParser(My.Application.Info.DirectoryPath & "\phrase.txt", System.Text.Encoding.Default)
                    Dim currentRow As String()
                    Dim currentField As String
                    MyReader1.TextFieldType = FieldType.Delimited
                    ' Each line is split on the seven-percent marker, so one line can give several
                    ' fields; only fields on the target line are used.
                    MyReader1.SetDelimiters("%%%%%%%")
                    '파일이 끝나지 않으면 실행함
                    Do While Not MyReader1.EndOfData
                        Try
                            '줄을 읽을때마다 intLoop01 1 증가시킴
                            intLoop01 += 1
                            currentRow = MyReader1.ReadFields()
                            '내용을 확인함
                            For Each currentField In currentRow
                                '줄번호 확인함
                                If int라벨위치 = intLoop01 Then
                                    If currentField = "" Or Mid(currentField, 1, 2) = "//" Then
                                        If int라벨위치 > 1 Then
                                            int라벨위치 = int라벨위치 - 1
                                            MyReader1.Close()
                                            ' Jumps past End Using to the next outer iteration.
                                            ' The outer bound was fixed at the start, so the
                                            ' number of retries is limited to the first target
                                            ' plus one.
                                            GoTo 다음줄
                                        Else
                                            MsgBox("경구파일의 처음입니다.")
                                            MyReader1.Close()
                                            Exit Sub
                                        End If
                                    Else
                                        ' When colour change is on, str경구배경색순서 cycles 1, 2, 3, 1
                                        ' and picks a matching colour pair. The ini string is
                                        ' compared numerically with 1 and 2.
                                        If ReadIni(IniFileName, "fsched", "bln경구배경색바뀜", "True") = "True" Then
                                            If ReadIni(IniFileName, "fsched", "str경구배경색순서", "1") = 1 Then
                                                Lbl경구.BackColor = System.Drawing.Color.FromArgb(CInt(ReadIni(IniFileName, "fsched", "str경구배경색", "0")))
                                                Lbl경구.ForeColor = System.Drawing.Color.FromArgb(CInt(ReadIni(IniFileName, "fsched", "str경구글자색", "0")))
                                                WriteIni(IniFileName, "fsched", "str경구배경색순서", "2")
                                            ElseIf ReadIni(IniFileName, "fsched", "str경구배경색순서", "1") = 2 Then
                                                Lbl경구.BackColor = System.Drawing.Color.FromArgb(CInt(ReadIni(IniFileName, "fsched", "str경구배경색2", "0")))
                                                Lbl경구.ForeColor = System.Drawing.Color.FromArgb(CInt(ReadIni(IniFileName, "fsched", "str경구글자색2", "0")))
                                                WriteIni(IniFileName, "fsched", "str경구배경색순서", "3")
                                            Else
                                                Lbl경구.BackColor = System.Drawing.Color.FromArgb(CInt(ReadIni(IniFileName, "fsched", "str경구배경색3", "0")))
                                                Lbl경구.ForeColor = System.Drawing.Color.FromArgb(CInt(ReadIni(IniFileName, "fsched", "str경구글자색3", "0")))
                                                WriteIni(IniFileName, "fsched", "str경구배경색순서", "1")
                                            End If
                                        Else
                                            Lbl경구.BackColor = System.Drawing.Color.FromArgb(CInt(ReadIni(IniFileName, "fsched", "str경구배경색", "0")))
                                            Lbl경구.ForeColor = System.Drawing.Color.FromArgb(CInt(ReadIni(IniFileName, "fsched", "str경구글자색", "0")))
                                        End If
                                        '문구를 lbl경구 내용칸에 입력함
                                        Lbl경구.Text = currentField
                                        '경구값 ini파일에 기록함
                                        WriteIni(IniFileName, "fsched", "int경구순서", CStr(int라벨위치))
                                        ' The phrase is shown and its line number is stored, so
                                        ' the next call starts one line earlier.
                                        MyReader1.Close()
                                        Exit Sub
                                    End If
                                End If
                            Next
                            ' TextFieldParser reports LineNumber -1 once no more text remains. The
                            ' position is then reset to 1 and the next outer pass starts.
                            If MyReader1.LineNumber - 1 = -2 Then
                                WriteIni(IniFileName, "fsched", "int경구순서", "1")
                                MyReader1.Close()
                                GoTo 다음줄
                            End If
                        Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                        End Try
                    Loop
                End Using
다음줄:
            Next
            Exit Sub
        Catch ex As Exception
            ' Any other error, such as a missing phrase.txt or a bad colour value, ends the search
            ' with a warning box.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Draws the whole capture scaled into the margin area. HasMorePages is left false, so one
        ' page is printed.
        e.Graphics.DrawImage(memoryImage, destRect, srcRect, GraphicsUnit.Pixel)
    End Sub

    Private Sub MMnu화면인쇄_Click(sender As Object, e As System.EventArgs) Handles MMnu화면인쇄.Click
        Dim intResult As MsgBoxResult
        intResult = MsgBox("현재 보이는 화면을 인쇄하시겠습니까?", _
                           MsgBoxStyle.Question + MsgBoxStyle.YesNo, "인쇄")
        ' Choosing No cancels printing. Yes only arms the timer, so capture runs on a later tick
        ' after this handler returns and the message box has closed.
        If intResult = MsgBoxResult.No Then Exit Sub
        Tmr화면인쇄.Enabled = True
    End Sub

    Private Sub Tmr화면인쇄_Tick(sender As Object, e As System.EventArgs) Handles Tmr화면인쇄.Tick
        ' Disabling first makes each confirmation give exactly one capture and print.
        Tmr화면인쇄.Enabled = False
        ' A wider-than-tall window gets landscape. This must come before CaptureScreen, which
        ' reads the page bounds.
        If Me.Width > Me.Height Then
            PrintDocument1.DefaultPageSettings.Landscape = True
        Else
            PrintDocument1.DefaultPageSettings.Landscape = False
        End If
        CaptureScreen()
        ' Sends the job to the document's printer.
        PrintDocument1.Print()
    End Sub

    ''' <summary>
    ''' Copies the main window as it shows on screen into memoryImage for PrintDocument1_PrintPage.
    ''' srcRect is the whole capture and destRect the page inside its margins, scaled so the window
    ''' keeps its shape.
    ''' </summary>
    Private Sub CaptureScreen()
        Dim myGraphics As Graphics = Me.CreateGraphics()
        ' Clipping to the window's screen keeps the copy to pixels actually visible on that
        ' screen.
        Dim r As Rectangle = Rectangle.Intersect(Me.Bounds, Screen.FromControl(Me).Bounds)
        Dim s As Size = r.Size
        memoryImage = New Bitmap(s.Width, s.Height, myGraphics)
        Dim memoryGraphics As Graphics = Graphics.FromImage(memoryImage)
        memoryGraphics.CopyFromScreen(r.X, r.Y, 0, 0, s)
        memoryGraphics.Dispose()
        myGraphics.Dispose()

        srcRect = New Rectangle(0, 0, s.Width, s.Height)

        ' Bounds already follow the Landscape setting made before this call.
        With PrintDocument1.DefaultPageSettings
            Dim w As Integer = .Bounds.Width - .Margins.Left - .Margins.Right
            Dim h As Integer = .Bounds.Height - .Margins.Top - .Margins.Bottom
            ' Takes the smaller ratio so both sides fit. With w=650, h=900 and a 1300x900 capture,
            ' the ratio is min(0.5, 1.0)=0.5, giving 650x450 at the top-left margin.
            Dim 배율 As Double = Math.Min(w / s.Width, h / s.Height)
            destRect = New Rectangle(.Margins.Left, .Margins.Top, CInt(s.Width * 배율), CInt(s.Height * 배율))
        End With
    End Sub

End Class
