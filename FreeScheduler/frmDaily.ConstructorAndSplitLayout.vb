' Builds the form's nested split layout and restores its divider positions from the INI file. Spc1
' is split into a calendar column and a notes column: its left side holds Spc4, with the calendar
' panel above Spc5, which stacks the daily and monthly memo boxes; its right side holds Spc2, with
' Grd특기사항 above Spc3, which holds Grd할일 and Grd추진사항. Saved positions are applied only after layout
' resumes, so that the container sizes are real. The flag im_Sp_Load is set last, once every
' splitter is placed.
Option Explicit On

Imports System.Drawing.Printing
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Threading
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports Microsoft.Reporting.WinForms

Partial Friend Class frmDaily
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' These containers are created when the fields initialise, before the constructor body runs;
    ''' the constructor then nests them inside Spc1, which it does not create.
    ''' </summary>
    Public WithEvents Spc2 As New System.Windows.Forms.SplitContainer
    Public WithEvents Spc3 As New System.Windows.Forms.SplitContainer
    Private WithEvents Spc4 As New System.Windows.Forms.SplitContainer
    Private WithEvents Spc5 As New System.Windows.Forms.SplitContainer

    Public Sub New()

        ' 이 호출은 Windows Form 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.

        MdiParent = frmMain
        ' Layout is suspended while controls are re-parented and docked, so docking is computed
        ' once at the resume calls.
        Me.SuspendLayout()
        Spc1.SuspendLayout()
        ' Limiting the calendar to one month makes the width and height read next match a single
        ' month, and those sizes set the minimum panel sizes below.
        MCalen.CalendarDimensions = New System.Drawing.Size(1, 1)
        MCalen_W = MCalen.Width
        MCalen_H = MCalen.Height

        Me.Spc4.Name = "Spc4"
        Me.Spc4.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.Spc4.SuspendLayout()

        Me.Spc1.Panel1.Controls.Add(Me.Spc4)
        Me.Spc4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Spc4.Panel1.Controls.Add(Me.PnlCalen)

        Me.Spc2.Name = "Spc2"
        Me.Spc2.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.Spc2.SuspendLayout()

        Me.Spc1.Panel2.Controls.Add(Me.Spc2)
        Me.Spc2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Spc2.Panel1.Controls.Add(Me.Grd특기사항)
        Me.Grd특기사항.Dock = System.Windows.Forms.DockStyle.Fill

        Me.Spc3.Name = "Spc3"
        Me.Spc3.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.Spc3.SuspendLayout()


        Me.Spc2.Panel2.Controls.Add(Me.Spc3)
        Me.Spc3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Spc3.Panel1.Controls.Add(Me.Grd할일)
        Me.Grd할일.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Spc3.Panel2.Controls.Add(Me.Grd추진사항)
        Me.Grd추진사항.Dock = System.Windows.Forms.DockStyle.Fill

        Me.Spc5.Name = "Spc5"
        Me.Spc5.Orientation = System.Windows.Forms.Orientation.Horizontal

        Me.Spc4.Panel2.Controls.Add(Me.Spc5)
        Me.Spc5.Dock = System.Windows.Forms.DockStyle.Fill

        Me.Spc5.Panel1.Controls.Add(Me.txt일별메모)
        Me.txt일별메모.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Spc5.Panel2.Controls.Add(Me.txt월별메모)
        Me.txt월별메모.Dock = System.Windows.Forms.DockStyle.Fill

        ' With Panel1 fixed, resizing the form changes only the notes side of Spc1 and the memo
        ' side of Spc4, so the calendar area keeps its size.
        Me.Spc1.FixedPanel = FixedPanel.Panel1

        Me.Spc4.FixedPanel = FixedPanel.Panel1

        Me.Spc1.SplitterWidth = 4
        Me.Spc2.SplitterWidth = 4
        Me.Spc3.SplitterWidth = 4
        Me.Spc4.SplitterWidth = 4
        Me.Spc5.SplitterWidth = 4

        Me.Spc1.SplitterIncrement = 5
        Me.Spc2.SplitterIncrement = 5
        Me.Spc3.SplitterIncrement = 5
        Me.Spc4.SplitterIncrement = 5
        Me.Spc5.SplitterIncrement = 5

        Me.Spc1.BorderStyle = BorderStyle.None
        Me.Spc2.BorderStyle = BorderStyle.None
        Me.Spc3.BorderStyle = BorderStyle.None
        Me.Spc4.BorderStyle = BorderStyle.None
        Me.Spc5.BorderStyle = BorderStyle.None

        ' The calendar column is kept at least 30 pixels wider and 20 pixels taller than the
        ' one-month calendar, so it cannot be clipped by dragging.
        Me.Spc1.Panel1MinSize = MCalen_W + 30
        Me.Spc4.Panel1MinSize = MCalen_H + 20

        Me.Spc2.Panel1MinSize = 1
        Me.Spc2.Panel2MinSize = 1
        Me.Spc3.Panel1MinSize = 1
        Me.Spc3.Panel2MinSize = 1
        Me.Spc5.Panel1MinSize = 10

        Me.Spc1.ResumeLayout()
        Me.Spc2.ResumeLayout()
        Me.Spc3.ResumeLayout()
        Me.Spc4.ResumeLayout()

        Me.ResumeLayout()

        ' Val turns the stored text into a number and returns 0 for non-numeric text; the second
        ' argument is the default used when the key is missing.
        Me.Spc1.SplitterDistance = Val(ReadIni(IniFileName, "fsched", "strSpc1높이", "200"))
        Me.Spc4.SplitterDistance = Val(ReadIni(IniFileName, "fsched", "strSpc4높이", "320"))

        ' The key "strSpc세로" picks the orientation: "1" or a missing key stacks the grids
        ' vertically, and any other value sets them side by side.
        If Trim(ReadIni(IniFileName, "fsched", "strSpc세로", "1")) = "1" Then
            Try
                Me.Spc2.Orientation = System.Windows.Forms.Orientation.Horizontal
                Me.Spc3.Orientation = System.Windows.Forms.Orientation.Horizontal

                ' The stored value is a percentage of the container. For example, a 400-pixel Spc2
                ' with "50" gives 400 * 50 / 100 = 200.
                Me.Spc2.SplitterDistance = Me.Spc2.Height * Val(ReadIni(IniFileName, "fsched", "strSpc2높이", "50")) / 100
                Me.Spc3.SplitterDistance = Me.Spc3.Height * Val(ReadIni(IniFileName, "fsched", "strSpc3높이", "50")) / 100

            Catch ex As Exception
                ' If a stored percentage cannot be applied, both dividers are reset to half and
                ' "50" is written back, so the next load uses valid values.
                Me.Spc2.SplitterDistance = (Me.Spc2.Height) * 50 / 100
                Me.Spc3.SplitterDistance = (Me.Spc3.Height) * 50 / 100

                Me.Spc2.Orientation = System.Windows.Forms.Orientation.Horizontal
                Me.Spc3.Orientation = System.Windows.Forms.Orientation.Horizontal

                WriteIni(IniFileName, "fsched", "strSpc2높이", "50")
                WriteIni(IniFileName, "fsched", "strSpc3높이", "50")
            End Try
        Else
            Try
                Me.Spc2.Orientation = System.Windows.Forms.Orientation.Vertical
                Me.Spc3.Orientation = System.Windows.Forms.Orientation.Vertical

                ' In side-by-side mode, the percentage applies to width and is stored under
                ' separate keys, so each orientation keeps its own ratio.
                Me.Spc2.SplitterDistance = Me.Spc2.Width * Val(ReadIni(IniFileName, "fsched", "strSpc2넓이", "50")) / 100
                Me.Spc3.SplitterDistance = Me.Spc3.Width * Val(ReadIni(IniFileName, "fsched", "strSpc3넓이", "50")) / 100


            Catch ex As Exception
                Me.Spc2.SplitterDistance = (Me.Spc2.Width) * 50 / 100
                Me.Spc3.SplitterDistance = (Me.Spc3.Width) * 50 / 100

                Me.Spc2.Orientation = System.Windows.Forms.Orientation.Vertical
                Me.Spc3.Orientation = System.Windows.Forms.Orientation.Vertical

                WriteIni(IniFileName, "fsched", "strSpc2넓이", "50")
                WriteIni(IniFileName, "fsched", "strSpc3넓이", "50")
            End Try


        End If

        Try
            ' The default 46.12 puts the daily memo at about 46% of the height. For example, a
            ' height of 300 gives 138.36, which rounds to 138 when assigned.
            Me.Spc5.SplitterDistance = Me.Spc5.Height * Val(ReadIni(IniFileName, "fsched", "strSpc5높이", "46.12")) / 100
        Catch ex As Exception
            ' This fallback also overrides the Spc4 position read earlier and halves the Spc1
            ' height, not only the Spc5 position.
            Me.Spc4.SplitterDistance = Spc1.Height / 2
            Me.Spc5.SplitterDistance = Me.Spc5.Height / 2
        End Try


        ' The form is sized from the main window, with 67 pixels subtracted from its height.
        Me.Height = frmMain.Height - 67
        Me.Width = frmMain.Width

        im_Sp_Load = True


    End Sub

End Class
