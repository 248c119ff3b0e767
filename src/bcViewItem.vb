''' <summary>
''' Holds one list row for a parameter or meter register, with its group name as the first cell and
''' its settings in public fields. getRegister picks the register cell by the row's type, and the
''' nested comparer orders rows either by their order field or by one column's text.
''' </summary>
Public Class bcViewItem
    Inherits System.Windows.Forms.ListViewItem

    Public Enum itemType
        Unknown = -1
        Parameter
        Meter
    End Enum

    Public type As itemType = itemType.Unknown
    Public page As Integer = -1
    Public enumKey As String = ""
    Public unit As String = ""
    Public unitFormat As String = ""
    Public scale As String = ""
    Public order As Integer = 0
    Public min As String = ""
    Public max As String = ""
    Public bcFunction As String = ""
    Public bit As Integer = -1
    Public def As String = ""
    Public defFormat As String = ""
    Public lock As String = ""

    ''' <summary>
    ''' Column positions within SubItems; parameter rows keep the register in column 4 and all other
    ''' rows in column 3.
    ''' </summary>
    Public Shared index_description As Integer = 1
    Public Shared index_groupName As Integer = 0
    Private Shared index_reg_param As Integer = 4
    Private Shared index_reg_meter As Integer = 3

    Public Sub New(groupName As String)
        'Adds the first item which is the group name
        Me.Text = groupName
    End Sub

    Public Class BCViewItemComparer
        Implements IComparer

        Private col As Integer
        Private reverse As Boolean

        Public Sub New(Optional column As Integer = 0, Optional reverseSort As Boolean = False)
            col = column
            reverse = reverseSort
        End Sub


        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare

            Compare = 0

            ' Column 99 sorts by the order field through late binding, so both items must expose
            ' order.
            If col = 99 Then
                If x.order > y.order Then
                    Compare = 1
                ElseIf x.order < y.order Then
                    Compare = -1
                Else
                    Compare = 0
                End If
            Else
                ' Empty text sorts after non-empty text, e.g. "" against "12" gives 1; two empty
                ' cells fall through to String.Compare, giving 0.
                If CType(x, Windows.Forms.ListViewItem).SubItems(col).Text.Equals("") And Not CType(y, Windows.Forms.ListViewItem).SubItems(col).Text.Equals("") Then
                    Compare = 1
                ElseIf Not CType(x, Windows.Forms.ListViewItem).SubItems(col).Text.Equals("") And CType(y, Windows.Forms.ListViewItem).SubItems(col).Text.Equals("") Then
                    Compare = -1
                Else
                    Compare = [String].Compare(CType(x, Windows.Forms.ListViewItem).SubItems(col).Text, CType(y, Windows.Forms.ListViewItem).SubItems(col).Text)
                End If
            End If

            ' Negating also moves empty cells to the front.
            If reverse Then
                Compare = -Compare
            End If
        End Function

    End Class


    Public Function getRegister() As String
        ' Unknown rows use the meter column.
        If type = itemType.Parameter Then
            Return SubItems.Item(index_reg_param).Text
        Else
            Return SubItems.Item(index_reg_meter).Text
        End If
    End Function

End Class
