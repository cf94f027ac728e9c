' Lays out a header row of 27 combo boxes and builds a matching 27-column grid, both on a
' 102-pixel step. The combo boxes Cmb0 through Cmb26 pair by count with grid columns 0 through 26.
' The two methods share no state beyond the form's controls. They can be called in either order.
Partial Public Class frmJusoExcelim
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Places the combo boxes in one row at Top 10. Each Left is the previous control's Left plus
    ''' 102: Cmb0 sits at 10, Cmb1 at 112, Cmb2 at 214, and Cmb26 at 10 + 26 × 102 = 2662. Because
    ''' each position is read from its predecessor, the assignments must run in order from Cmb0
    ''' upward. Reordering them would leave a control at a stale offset.
    ''' </summary>
    Private Sub Cmb위치초기화()
        ' This step equals the column width used in GrdJuso초기화. Change both together to keep each
        ' combo box spaced like its column.
        Dim intWidth As Integer = 102
        Cmb0.Top = 10
        Cmb0.Left = 10

        Cmb1.Top = 10
        Cmb1.Left = Cmb0.Left + intWidth

        'cmb2
        Cmb2.Top = 10
        Cmb2.Left = Cmb1.Left + intWidth

        'cmb3
        Cmb3.Top = 10
        Cmb3.Left = Cmb2.Left + intWidth

        'cmb4
        Cmb4.Top = 10
        Cmb4.Left = Cmb3.Left + intWidth

        'cmb5
        Cmb5.Top = 10
        Cmb5.Left = Cmb4.Left + intWidth

        'cmb6
        Cmb6.Top = 10
        Cmb6.Left = Cmb5.Left + intWidth

        'cmb7
        Cmb7.Top = 10
        Cmb7.Left = Cmb6.Left + intWidth

        'cmb8
        Cmb8.Top = 10
        Cmb8.Left = Cmb7.Left + intWidth

        'cmb9
        Cmb9.Top = 10
        Cmb9.Left = Cmb8.Left + intWidth

        'cmb10
        Cmb10.Top = 10
        Cmb10.Left = Cmb9.Left + intWidth

        'cmb11
        Cmb11.Top = 10
        Cmb11.Left = Cmb10.Left + intWidth

        'cmb12
        Cmb12.Top = 10
        Cmb12.Left = Cmb11.Left + intWidth

        'cmb13
        Cmb13.Top = 10
        Cmb13.Left = Cmb12.Left + intWidth

        'cmb14
        Cmb14.Top = 10
        Cmb14.Left = Cmb13.Left + intWidth

        'cmb15
        Cmb15.Top = 10
        Cmb15.Left = Cmb14.Left + intWidth

        'cmb16
        Cmb16.Top = 10
        Cmb16.Left = Cmb15.Left + intWidth

        'cmb17
        Cmb17.Top = 10
        Cmb17.Left = Cmb16.Left + intWidth

        'cmb18
        Cmb18.Top = 10
        Cmb18.Left = Cmb17.Left + intWidth

        'cmb19
        Cmb19.Top = 10
        Cmb19.Left = Cmb18.Left + intWidth

        'cmb20
        Cmb20.Top = 10
        Cmb20.Left = Cmb19.Left + intWidth


        'cmb21
        Cmb21.Top = 10
        Cmb21.Left = Cmb20.Left + intWidth

        'cmb22
        Cmb22.Top = 10
        Cmb22.Left = Cmb21.Left + intWidth

        'cmb23
        Cmb23.Top = 10
        Cmb23.Left = Cmb22.Left + intWidth

        'cmb24
        Cmb24.Top = 10
        Cmb24.Left = Cmb23.Left + intWidth

        'cmb25
        Cmb25.Top = 10
        Cmb25.Left = Cmb24.Left + intWidth

        'cmb26
        Cmb26.Top = 10
        Cmb26.Left = Cmb25.Left + intWidth
    End Sub


    ''' <summary>
    ''' Rebuilds the grid from empty. It clears the old rows and columns, creates 27 fresh columns,
    ''' and sets their header names, widths, look and selection mode. Layout is suspended while the
    ''' grid is built and resumed at the end.
    ''' </summary>
    Private Sub GrdJuso초기화()
        Try
            GrdJuso.SuspendLayout()
            ' Rows are cleared before columns. Setting ColumnCount afterwards then creates exactly
            ' 27 new columns, indexed 0 to 26, one for each combo box.
            GrdJuso.Rows.Clear()
            GrdJuso.Columns.Clear()

            GrdJuso.ColumnCount = 27
            With GrdJuso
                .Name = "GrdJuso"
                .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
                .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
                .CellBorderStyle = DataGridViewCellBorderStyle.Single
                .GridColor = SystemColors.ActiveBorder '그리드 색깔 
                .RowHeadersVisible = False
                ' Every column gets the same Name, so names cannot tell columns apart. Code
                ' working with these columns has to address them by index.
                .Columns(0).Name = "선택안함"
                .Columns(1).Name = "선택안함"
                .Columns(2).Name = "선택안함"
                .Columns(3).Name = "선택안함"
                .Columns(4).Name = "선택안함"
                .Columns(5).Name = "선택안함"
                .Columns(6).Name = "선택안함"
                .Columns(7).Name = "선택안함"
                .Columns(8).Name = "선택안함"
                .Columns(9).Name = "선택안함"
                .Columns(10).Name = "선택안함"
                .Columns(11).Name = "선택안함"
                .Columns(12).Name = "선택안함"
                .Columns(13).Name = "선택안함"
                .Columns(14).Name = "선택안함"
                .Columns(15).Name = "선택안함"
                .Columns(16).Name = "선택안함"
                .Columns(17).Name = "선택안함"
                .Columns(18).Name = "선택안함"
                .Columns(19).Name = "선택안함"
                .Columns(20).Name = "선택안함"
                .Columns(21).Name = "선택안함"
                .Columns(22).Name = "선택안함"
                .Columns(23).Name = "선택안함"
                .Columns(24).Name = "선택안함"
                .Columns(25).Name = "선택안함"
                .Columns(26).Name = "선택안함"
                ' Uses the same 102 as the combo box step. The full grid is 27 × 102 = 2754 pixels
                ' wide before borders.
                Dim intWidth As Integer = 102
                .Columns(0).Width = intWidth
                .Columns(1).Width = intWidth
                .Columns(2).Width = intWidth
                .Columns(3).Width = intWidth
                .Columns(4).Width = intWidth
                .Columns(5).Width = intWidth
                .Columns(6).Width = intWidth
                .Columns(7).Width = intWidth
                .Columns(8).Width = intWidth
                .Columns(9).Width = intWidth
                .Columns(10).Width = intWidth
                .Columns(11).Width = intWidth
                .Columns(12).Width = intWidth
                .Columns(13).Width = intWidth
                .Columns(14).Width = intWidth
                .Columns(15).Width = intWidth
                .Columns(16).Width = intWidth
                .Columns(17).Width = intWidth
                .Columns(18).Width = intWidth
                .Columns(19).Width = intWidth
                .Columns(20).Width = intWidth
                .Columns(21).Width = intWidth
                .Columns(22).Width = intWidth
                .Columns(23).Width = intWidth
                .Columns(24).Width = intWidth
                .Columns(25).Width = intWidth
                .Columns(26).Width = intWidth

                ' Clicking a cell selects its whole row. With MultiSelect on, several rows can be
                ' selected at once.
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect 'Full Rwo 선택 
                .MultiSelect = True
            End With

            GrdJuso.ResumeLayout()
        Catch ex As Exception
            ' Any failure during setup is shown in a message box titled with the form's caption
            ' instead of being rethrown. The grid may then be left partly built.
            MsgBox(ex.Message, vbExclamation, Me.Text)
        End Try
    End Sub

End Class
