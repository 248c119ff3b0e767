''' <summary>
''' Owner-drawn list view. Cell mode paints each cell with its own colours and ignores selection.
''' </summary>
Public Class bcView
    Inherits System.Windows.Forms.ListView

    ''' <summary>
    ''' List types for FormInterface.getListView, equal to bcViewItem.itemType Parameter and Meter.
    ''' </summary>
    Public Const PARAM As Integer = 0
    Public Const MET As Integer = 1

    Public pageName As String = ""
    ''' <summary>
    ''' 99 is the comparer's code for sorting by the item order field.
    ''' </summary>
    Public sortState As Integer = 99

    Sub New(Optional cell As Boolean = False)
        MyBase.New()

        ' Without OwnerDraw the DrawColumnHeader and DrawSubItem handlers are never raised.
        Me.OwnerDraw = True
        Me.DoubleBuffered = True
        Me.HideSelection = False


        'handlers for drawing
        AddHandler Me.DrawColumnHeader, AddressOf bc_DrawColumnHeader


        'handlers for subitem drawing
        If Not (cell) Then
            AddHandler Me.DrawSubItem, AddressOf bc_DrawSubItem
        Else
            AddHandler Me.DrawSubItem, AddressOf bc_DrawCellSubItem
        End If
    End Sub

    ''' <summary>
    ''' Mono stacks the header under the rows whenever it lays out a list that is hidden (filled or
    ''' sorted on a hidden page) and puts it back on top only in a layout while shown, so a list
    ''' lays itself out again when it is shown.
    ''' </summary>
    Protected Overrides Sub OnVisibleChanged(e As EventArgs)
        MyBase.OnVisibleChanged(e)
        If Visible Then
            BeginUpdate()
            EndUpdate()
        End If
    End Sub

    Private Sub bc_DrawColumnHeader(ByVal sender As Object, ByVal e As DrawListViewColumnHeaderEventArgs)
        Using sf As New StringFormat

            ' A new StringFormat starts with no flags, so adding NoWrap is the same as setting it.
            sf.FormatFlags = sf.FormatFlags + StringFormatFlags.NoWrap
            sf.LineAlignment = StringAlignment.Center
            sf.Trimming = StringTrimming.EllipsisCharacter

            'Draw the header background
            e.Graphics.FillRectangle(Brushes.LightGray, e.Bounds)


            'Draw the header border and text
            e.Graphics.DrawRectangle(Pens.DarkGray, New Rectangle(e.Bounds.X, e.Bounds.Y, e.Bounds.Width - 1, e.Bounds.Height - 1))
            Dim f As New Font("Arial", 9, FontStyle.Bold)
            f = e.Font
            ' The leading space keeps the text off the left border.
            e.Graphics.DrawString(" " & e.Header.Text, f, Brushes.Black, e.Bounds, sf)
        End Using
    End Sub

    Private Sub bc_DrawSubItem(ByVal sender As Object, ByVal e As DrawListViewSubItemEventArgs)

        'draw the background
        If e.SubItem.BackColor = Color.Yellow Then
            e.Graphics.FillRectangle(Brushes.Yellow, e.Bounds)
            If e.SubItem.ForeColor <> Color.Black Then e.SubItem.ForeColor = Color.Black

        ElseIf e.SubItem.BackColor = Color.Red Then
            e.Graphics.FillRectangle(Brushes.Red, e.Bounds)
        Else
            'draw the background if seleced
            If e.Item.Selected Then
                If Me.Focused Then
                    e.Graphics.FillRectangle(SystemBrushes.Highlight, e.Bounds)
                    If e.SubItem.ForeColor <> SystemColors.HighlightText Then e.SubItem.ForeColor = SystemColors.HighlightText
                Else
                    ' When the list has no focus, selected rows are shown in light grey.
                    e.Graphics.FillRectangle(Brushes.LightGray, e.Bounds)
                    If e.SubItem.ForeColor <> Color.Black Then e.SubItem.ForeColor = Color.Black
                End If
            Else
                e.Graphics.FillRectangle(New SolidBrush(e.SubItem.BackColor), e.Bounds)
                If e.SubItem.ForeColor <> Color.Black Then e.SubItem.ForeColor = Color.Black
            End If
        End If

        'Draw the text
        Dim sf As New StringFormat

        sf.FormatFlags = sf.FormatFlags + StringFormatFlags.NoWrap
        sf.LineAlignment = StringAlignment.Center
        sf.Trimming = StringTrimming.EllipsisCharacter
        e.Graphics.DrawString(" " & e.SubItem.Text, e.SubItem.Font, New SolidBrush(e.SubItem.ForeColor), e.Bounds, sf)

    End Sub

    Private Sub bc_DrawCellSubItem(ByVal sender As Object, ByVal e As DrawListViewSubItemEventArgs)

        'draw the background
        e.Graphics.FillRectangle(New SolidBrush(e.SubItem.BackColor), e.Bounds)


        'Draw the text
        Dim sf As New StringFormat

        sf.FormatFlags = sf.FormatFlags + StringFormatFlags.NoWrap
        sf.LineAlignment = StringAlignment.Center
        sf.Trimming = StringTrimming.EllipsisCharacter
        e.Graphics.DrawString(" " & e.SubItem.Text, e.SubItem.Font, New SolidBrush(e.SubItem.ForeColor), e.Bounds, sf)

    End Sub

End Class
