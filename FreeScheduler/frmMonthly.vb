' Holds the monthly form's shared state: the grid and label array helpers, flags for suppressing
' click handling and tracking loading, colour settings kept as strings, and the designer's
' component container released in Dispose.
Option Explicit On
Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMonthly
    Inherits System.Windows.Forms.Form

    Dim SelectedGrid As DataGridView '마우스오른쪽클릭한 그리드.
    Public DayClick_plag As Boolean '프로그램 실행중일경우는 클릭이벤트를 무시한다.
    Dim frmload_plag As Boolean

    Dim str주월오늘배경색 As String
    Dim str다른달날짜배경색 As String '다른달의 날짜배경색 가리키는것을 선택할경우

    ''' <summary>
    ''' Colours are stored as string text here rather than as Color values, matching the other
    ''' colour fields.
    ''' </summary>
    Public Const str휴일글자색 As String = "-65536"

    Dim MyGrdArray As clsGrdArray
    Dim MyLabelArray As clsLabelArray

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Owned components are released only on an explicit dispose and only if the container
        ' exists, while the base form is disposed on every call.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblGrdCellTooltip As System.Windows.Forms.Label
    Friend WithEvents ToolTipGita As System.Windows.Forms.ToolTip
    Friend WithEvents ToolTipCell As System.Windows.Forms.ToolTip
    Friend WithEvents mnuDayWordWrap As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMonthWordWrap As System.Windows.Forms.ToolStripMenuItem

End Class
