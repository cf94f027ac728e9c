' Windows Forms partial class whose constructor builds the designer-generated controls, whose
' Dispose releases the designer component container before base disposal, and which holds three
' flag fields.
#Region "Imports"

Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports FreeSQL
#End Region

Partial Public Class frmmailalarm
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose, and only when the container was
        ' ever created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the form's own handle and resources are released.
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

#Region "Constants"


#End Region
#Region "Variables"
    Private Page2Click As Boolean = False
    ''' <summary>
    ''' VB declares the upper bound, so this holds 35 flags (indices 0 to 34), all starting False.
    ''' </summary>
    Private Sujung_Plag(34) As Boolean
    Private NotExit_Plag As Boolean = False
#End Region
#Region "Screen Form Events"
#End Region
#Region "Methods"
#End Region
#Region "Functions"
#End Region

End Class
