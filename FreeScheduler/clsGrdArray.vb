' Keeps an indexed list of DataGridViews created at run time. AddNewGrd also puts each one on the
' host form, so it shows at once.
Imports System.Windows.Forms
Public Class clsGrdArray
    Inherits CollectionBase
    Default Public ReadOnly Property Item(ByVal index As Integer) As DataGridView
        Get
            Return CType(List(index), DataGridView)
        End Get
    End Property

    Private ReadOnly HostForm As Form

    Public Sub AddNewGrd()
        Dim newG As New DataGridView()

        List.Add(newG)

        HostForm.Controls.Add(newG)
    End Sub

    Public Sub New(ByVal host As Form)
        HostForm = host
    End Sub
End Class
