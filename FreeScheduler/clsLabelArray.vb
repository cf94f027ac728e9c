' Keeps an indexed list of clsGradationLabel controls created at run time. AddNewLabel places each
' one on the host form as it is stored, and Item returns them in creation order.
Imports System.Windows.Forms
Public Class clsLabelArray
    Inherits CollectionBase
    Default Public ReadOnly Property Item(ByVal index As Integer) As clsGradationLabel
        Get
            Return CType(List(index), clsGradationLabel)
        End Get
    End Property

    Private ReadOnly HostForm As Form

    Public Sub AddNewLabel()
        Dim newLbl As New clsGradationLabel()

        List.Add(newLbl)

        HostForm.Controls.Add(newLbl)
    End Sub

    Public Sub New(ByVal host As Form)
        HostForm = host
    End Sub
End Class
