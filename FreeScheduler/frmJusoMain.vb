Imports System.Data.SqlClient

Imports System.Data.OleDb

Imports System.Drawing.Image
Imports System.Drawing.Printing

Imports JRO 'Jet Replication Objects

Imports Microsoft.Reporting.Winforms


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmJusoMain
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' As a class-level field it keeps its value between calls, unlike a local inside the load
    ''' routine. It starts False for every new instance of this form.
    ''' </summary>
    Dim iM폼완전실행이후 As Boolean = False '폼로드 함수 밖에서 사용하기위해 여기서 선언한다.
    ''' <summary>
    ''' Being an instance field, it is False again for every new frmJusoMain, so the state described
    ''' here does not carry over from an earlier window.
    ''' </summary>
    Dim iMJuso칼럼순서조정 As Boolean = False '칼럼이동조정이 끝났는지 여부, 글자가 너무 크면 열이 고정시켜버린 상태에서 또 이동하게 된다. 전체 툴크기가 메뉴2번째 항목 안에서 겨우 들어가도록 허용된 최대 글자크기를 유지하자
    ''' <summary>
    ''' Public, so code outside this form can also set it. It starts False.
    ''' </summary>
    Public GrdSelectChangeStop As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run before anything touches a control. Every WithEvents field below
    ''' stays Nothing until it is assigned there, so code placed ahead of the call would throw on
    ''' its first control access.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components can be Nothing, so it is checked first. With disposing False the call comes
        ' from finalization, where other managed objects must not be touched, which is why both
        ' conditions gate the call.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths and must not be skipped, since the form's own window
        ' handle and child controls are released there.
        MyBase.Dispose(disposing)
    End Sub

End Class
