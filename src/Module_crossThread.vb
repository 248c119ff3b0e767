Module Module_crossThread
    '/////////////////////////////////////////////////////////////////////////////////////////////////
    'This module can be used to update user interface elements such as ListView, PictureBox or
    'Labels without the risk of cross thread exceptions.
    'Use the Module anywhere you want to update the UI but performing this type of access on a non-Gui
    '///  thread would throw an exception
    'To update these elements simply use one of the available methods, change Text, Visible, Checked,
    'Color, BackColor, SubItemText or SubItemColor.
    'Please note that the available methods will check the InvokeRequired property of the control to determine
    '///  if you are updating from the non-Gui thread and use the control's invoke method if necessary.
    '///  (Because the methods check InvokeRequired first it is safe to use these methods from the Gui thread,
    '///  so do not worry about errors, just use these method everywhere.
    'Example:
    '     changeText(lblStatus, "Hello World!")
    '/////////////////////////////////////////////////////////////////////////////////////////////////

#Region "Change Text Or Color Property of Form, Textbox or Label"

    Public Sub changeText(ByVal c As Control, ByVal t As String)

        ' BeginInvoke queues this same method on the control's UI thread, where InvokeRequired is
        ' False and the property gets set. The caller returns before the change is made, so
        ' reading Text straight after may still give the old value.
        If c.InvokeRequired Then
            c.BeginInvoke(New Action(Of Control, String)(AddressOf changeText), c, t)
        Else
            c.Text = t
        End If

    End Sub

    Public Sub changeTextColor(ByVal c As Control, ByVal color As Color)

        If c.InvokeRequired Then
            c.BeginInvoke(New Action(Of Control, Color)(AddressOf changeTextColor), c, color)
        Else
            c.ForeColor = color
        End If

    End Sub

    Public Sub changeBackColor(ByVal c As Control, ByVal color As Color)

        If c.InvokeRequired Then
            c.BeginInvoke(New Action(Of Control, Color)(AddressOf changeBackColor), c, color)
        Else
            c.BackColor = color
        End If

    End Sub

    Public Sub changeVisible(ByVal c As Control, ByVal visible As Boolean)

        If c.InvokeRequired Then
            c.BeginInvoke(New Action(Of Control, Boolean)(AddressOf changeVisible), c, visible)
        Else
            c.Visible = visible
        End If

    End Sub

#End Region

#Region "Change Item, SubItem Text or Color Property of ListView"
    'Use this overload to change the text of an entire ListViewItem or just one sub item
    Public Sub changeText(ByVal item As ListViewItem, ByVal subItem As Integer, ByVal t As String)

        ' item must already belong to a ListView, otherwise c is Nothing and the InvokeRequired
        ' check throws.
        Dim c As ListView = item.ListView

        If c.InvokeRequired Then
            c.BeginInvoke(New Action(Of ListViewItem, Integer, String)(AddressOf changeText), item, subItem, t)
        Else
            ' Index 0 is the item's own text and higher indexes are the columns after it.
            item.SubItems(subItem).Text = t
        End If

    End Sub
    Public Sub changeText(ByVal l As ListView, _
                          ByVal s As ListViewItem.ListViewSubItem, _
                          ByVal t As String)

        If l.InvokeRequired Then
            l.BeginInvoke(New  _
                Action(Of Control, ListViewItem.ListViewSubItem, String) _
                (AddressOf changeText), l, s, t)
        Else
            s.Text = t
        End If

    End Sub
    'Use this overload to change the color of a ListViewItem subitem
    Public Sub changeBackColor(ByVal item As ListViewItem, _
                               ByVal subItem As Integer, _
                               ByVal color As Color)

        Dim c As ListView = item.ListView

        If c.InvokeRequired Then
            c.BeginInvoke(New Action(Of ListViewItem, Integer, Color)(AddressOf changeBackColor), item, subItem, color)
        Else
            ' A sub item colour only shows when the item's UseItemStyleForSubItems is False.
            item.SubItems(subItem).BackColor = color
        End If

    End Sub
    Public Sub changeBackColor(ByVal l As ListView, _
                               ByVal s As ListViewItem.ListViewSubItem, _
                               ByVal color As Color)

        If l.InvokeRequired Then
            l.BeginInvoke(New  _
                Action(Of ListView, ListViewItem.ListViewSubItem, Color) _
                (AddressOf changeBackColor), l, s, color)
        Else
            s.BackColor = color
        End If

    End Sub

#End Region

#Region "Change Fill Color of Ovals, Etc"

    ''' <summary>
    ''' An OvalShape is not a Control, so the form passed in decides the thread. Pass the form that
    ''' hosts the shape.
    ''' </summary>
    Public Sub changeFillColor(ByVal o As PowerPacks.OvalShape, ByVal f As Form, ByVal color As Color)

        If f.InvokeRequired Then
            f.BeginInvoke(New Action(Of PowerPacks.OvalShape, Form, Color)(AddressOf changeFillColor), o, f, color)
        Else
            o.FillColor = color
        End If

    End Sub

#End Region

End Module
