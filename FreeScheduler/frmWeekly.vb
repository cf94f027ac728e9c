Option Strict Off
Imports Microsoft.Office.Interop
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmWeekly
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Both checks are needed. When disposing is False the call comes from the finalizer, and
        ' other managed objects must not be touched then. components stays Nothing if the designer
        ' created no container, so disposing it unchecked would throw.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths and comes last, so the container's components are
        ' released before the form releases its own handle and child controls.
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents rbtnW3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnW2 As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' SelectedGrid is Public and stays Nothing until some code assigns it. Readers must check it
    ''' before use.
    ''' </summary>
    Public SelectedGrid As System.Windows.Forms.DataGridView

    ''' <summary>
    ''' Both flags start as False when the form is constructed.
    ''' </summary>
    Private DateChange_plag As Boolean
    Private frmload_plag As Boolean

    '주월 오늘 배경색
    Private str주월오늘배경색 As String

    Private str다른달날짜배경색 As String

    '2015년 버그 수정에서 사용되는 변수
    Private MyGrdArray As clsGrdArray
    Private MyLabelArray As clsLabelArray
    ''' <summary>
    ''' This is a Public Const, so its value is copied into every place that reads it at compile
    ''' time. Changing it needs all referencing code rebuilt. It is a String, so readers must parse
    ''' it to a number before it can serve as a color.
    ''' </summary>
    Public Const str휴일글자색 As String = "-65536"

    '2015년 10월

    '7월 캘린더 width
    Private WCalen_W As Double
    ''' <summary>
    ''' These sizes are Double while control sizes are Integer. With Option Strict Off the narrowing
    ''' happens implicitly and rounds half to even. For example, 100.5 becomes 100 and 101.5 becomes
    ''' 102, so halved widths can differ by one pixel.
    ''' </summary>
    Private WCalen_H As Double
    ''' <summary>
    ''' WeekFontSize is Short, so values outside -32768 to 32767 overflow on assignment. A font size
    ''' also has to be positive before it can build a Font.
    ''' </summary>
    Private WeekFontSize As Short

End Class
