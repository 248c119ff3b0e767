''' <summary>
''' List subitem that stores the list view passed to its constructor.
''' </summary>
Public Class bcViewSubItem
    Inherits System.Windows.Forms.ListViewItem.ListViewSubItem

    Public listView As ListView

    Public Sub New(t As String, l As ListView)
        Me.Text = t
        Me.listView = l
    End Sub
End Class
