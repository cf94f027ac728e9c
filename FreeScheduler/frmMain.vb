' Declares one part of the main form class: its component container and disposal, the event-bound
' menu, toolbar, timer, browser and print controls, a few form-level state flags, and native calls
' into GDI and the multimedia command interface. Disposal frees the designer's components first
' and then hands off to the base form. The bitmap and rectangle fields give the class shared
' storage for an image that a block copy can fill.
Imports System.Drawing.Printing
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose call; during finalization disposing
        ' is False and the container is left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in both cases, so the form's own window and resources are released
        ' after its components.
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these controls; assigning a new instance to a
    ''' field moves its handlers to that instance.
    ''' </summary>
    Friend WithEvents Mnu메인경구변경정지 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu다음경구 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMnu다음경구로 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu이전경구 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Cmnu이전경구로 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MMnu화면인쇄 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Tmr화면인쇄 As System.Windows.Forms.Timer
    Friend WithEvents Menu휴지통 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Tbtn휴지통 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator30 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu일정카테고리 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu특기카테고리 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator31 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lbl업데이트중 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator32 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Mnu352에서360업그레이드임시 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuSplash As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnlWeb As System.Windows.Forms.Panel
    Friend WithEvents WebBrowserDayOnce As System.Windows.Forms.WebBrowser
    Friend WithEvents WebBrowserDayAll As System.Windows.Forms.WebBrowser
    Friend WithEvents MnuUpdate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmrClick As System.Windows.Forms.Timer
    Friend WithEvents MnuToolbariConView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuPhraseView As System.Windows.Forms.ToolStripMenuItem

    Dim INter_plag As Boolean               '인터넷 연결 계속 및 중단
    Dim iNternet_stop As Short              '인터넷 중단 횟수 
    Private Web알림실행 As Boolean  'web 초기 실행 체크 
    Private bln화면실행중 As Boolean
    Private bln쇼핑몰배경색전후구분 As Boolean    '쇼핑몰 배경색 번갈아 보여주기 위해서

    ''' <summary>
    ''' BitBlt copies a pixel rectangle from one device context to another; dwRop selects the raster
    ''' operation, and a nonzero result means success.
    ''' </summary>
    Private Declare Function BitBlt Lib "gdi32.dll" (ByVal hdcDest As IntPtr, ByVal nXDest As Integer, ByVal nYDest As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hdcSrc As IntPtr, ByVal nXSrc As Integer, ByVal nYSrc As Integer, ByVal dwRop As Integer) As Long

    ''' <summary>
    ''' The ANSI entry point is bound, so command strings are marshalled as ANSI, and the caller
    ''' supplies the reply buffer and its length.
    ''' </summary>
    Private Declare Function mciSendString Lib "winmm.dll" _
       Alias "mciSendStringA" (ByVal lpstrCommand As String, _
                    ByVal lpstrReturnString As String, _
                    ByVal uReturnLength As Integer, _
                    ByVal hwndback As Integer) As Integer
    ''' <summary>
    ''' These are form-level fields, so the image and its source and destination rectangles persist
    ''' between method calls.
    ''' </summary>
    Dim memoryImage As Bitmap
    Dim srcRect As Rectangle
    Dim destRect As Rectangle

End Class
