' Declares the WithEvents controls of rows 18 and 19 of the form, and disposes the form when it
' closes. Each row has five DateTimePickers, eight CheckBoxes, a TextBox and a Button. WithEvents
' lets Handles clauses elsewhere in the class bind to these controls. Row 18 alone also has
' btnYChk18.
Partial Public Class frmmailalarm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The row-19 set mirrors the row-18 set field for field, except for btnYChk18, so a control
    ''' type added to one row should also be added to the other.
    ''' </summary>
    Friend WithEvents dtp시간e19 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간d19 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간c19 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간b19 As System.Windows.Forms.DateTimePicker
    Friend WithEvents btn소리19 As System.Windows.Forms.Button
    Friend WithEvents chk토19 As System.Windows.Forms.CheckBox
    Friend WithEvents chk금19 As System.Windows.Forms.CheckBox
    Friend WithEvents chk목19 As System.Windows.Forms.CheckBox
    Friend WithEvents chk수19 As System.Windows.Forms.CheckBox
    Friend WithEvents chk화19 As System.Windows.Forms.CheckBox
    Friend WithEvents chk월19 As System.Windows.Forms.CheckBox
    Friend WithEvents chk일19 As System.Windows.Forms.CheckBox
    Friend WithEvents txt내용19 As System.Windows.Forms.TextBox
    Friend WithEvents dtp시간a19 As System.Windows.Forms.DateTimePicker
    Friend WithEvents chk사용19 As System.Windows.Forms.CheckBox
    Friend WithEvents btnYChk18 As System.Windows.Forms.Button
    Friend WithEvents dtp시간e18 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간d18 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간c18 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp시간b18 As System.Windows.Forms.DateTimePicker
    Friend WithEvents btn소리18 As System.Windows.Forms.Button
    Friend WithEvents chk토18 As System.Windows.Forms.CheckBox
    Friend WithEvents chk금18 As System.Windows.Forms.CheckBox
    Friend WithEvents chk목18 As System.Windows.Forms.CheckBox
    Friend WithEvents chk수18 As System.Windows.Forms.CheckBox
    Friend WithEvents chk화18 As System.Windows.Forms.CheckBox
    Friend WithEvents chk월18 As System.Windows.Forms.CheckBox
    Friend WithEvents chk일18 As System.Windows.Forms.CheckBox
    Friend WithEvents txt내용18 As System.Windows.Forms.TextBox
    Friend WithEvents dtp시간a18 As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' Label2 has no row number and belongs to neither row's set.
    ''' </summary>
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chk사용18 As System.Windows.Forms.CheckBox

    Private Sub frmmailalarm_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Disposing while closing releases the form and every control declared above, so the same
        ' instance cannot be shown again and callers must create a new frmmailalarm.
        Me.Dispose()
    End Sub
End Class
