' Turns a combo box into a fixed dropdown list whose items each show a color swatch before their
' name. The constructor takes over drawing. cmbLoad fills the items and a parallel array of color
' values. The draw handler picks each item's color by its index, so items must be added only
' through cmbLoad.
Imports System.Drawing.Drawing2D
Imports System.Drawing.SystemIcons

Public Class clsColorCombo
    Sub New(ByVal cmbox1 As ComboBox)
        InitializeList(cmbox1)
    End Sub

    Private CategoryArgb(1) As String
    Private cmbox As ComboBox

    Private Sub InitializeList(ByVal comboBox As ComboBox)
        cmbox = comboBox
        cmbox.DropDownStyle = ComboBoxStyle.DropDownList
        cmbox.DrawMode = DrawMode.OwnerDrawVariable
        AddHandler cmbox.DrawItem, AddressOf cmbboxClr_DrawItem
    End Sub

    Public Sub cmbboxClr_DrawItem(ByVal sender As Object, ByVal e As DrawItemEventArgs)

        Dim p As New Pen(Color.Black, 1)
        Dim g As Graphics
        Dim FullRect As Rectangle = e.Bounds
        ' This is the outline box. For a 16-pixel item it is 24 wide and 13 high, because the
        ' fractional sizes are rounded to whole pixels.
        Dim Rect As Rectangle = New Rectangle(e.Bounds.Left + 1, e.Bounds.Top + 1.5, e.Bounds.Height * 1.5, e.Bounds.Height - 2.8)

        g = e.Graphics

        Dim myBrush1 As Brush
        Dim dolColor As Color
        Dim Rect2 As Rectangle
        Dim myFont As Font
        If e.Index >= 0 Then
            Dim SItem As String = CType(sender, ComboBox).Items(e.Index).ToString()
            myFont = New Font("Arial", 9, FontStyle.Regular)
            dolColor = Color.FromName(SItem)
            ' Each stored entry must convert to an Integer ARGB value, or drawing this item
            ' throws.
            myBrush1 = New System.Drawing.SolidBrush(Color.FromArgb(CategoryArgb(e.Index)))
            g.DrawString(SItem, myFont, Brushes.Black, FullRect.X, FullRect.Top)
            Rect2 = New Rectangle(e.Bounds.Left + 1, e.Bounds.Top + 1.5, e.Bounds.Height * 1.5, e.Bounds.Height - 2)
            g.FillRectangle(myBrush1, Rect2)

            e.Graphics.DrawRectangle(p, Rect)
            myBrush1.Dispose()
            myFont.Dispose()

        End If
        p.Dispose()
    End Sub

    Public Sub cmbLoad(ByVal ColorArr() As String, ByVal NameArr() As String, ByVal cmb1 As ComboBox)
        '속도 향상시킴
        ReDim CategoryArgb(ColorArr.GetLength(0) - 1)
        ' The ReDim above replaces any earlier colors, so ColorArr(i) belongs to the item added on
        ' pass i. The leading spaces keep the swatch from covering the name.
        For i As Integer = 0 To (ColorArr.GetLength(0) - 1)
            Me.CategoryArgb(i) = ColorArr(i)
            cmb1.Items.Add("         " & NameArr(i))
        Next
    End Sub

End Class
