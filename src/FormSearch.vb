''' <summary>
''' A search dialog that filters the parameter and meter rows of the owning list form by the text
''' typed into txtName. It shows the matches grouped under grey header rows. Every text change
''' rebuilds the result list, and btnGo appears only when exactly one row matches, or in trend mode
''' when plain numeric text matches nothing. Without a trend form, Go or a double-click switches the
''' owning form to the matched row's tab, selects the row and closes the dialog. With a trend form,
''' they instead add the row's register as a trend line, asking first if that register is already
''' trended, and the dialog stays open.
''' </summary>
Public Class FormSearch
    Private listForm As FormInterface
    ''' <summary>
    ''' When set, the dialog is in add-to-trend mode; Nothing means navigation mode.
    ''' </summary>
    Private trendform As FormTrend
    ''' <summary>
    ''' In trend mode Go is relabelled Add and the parameter search starts unchecked, so only meters
    ''' are listed at first.
    ''' </summary>
    Public Sub New(list As FormInterface, Optional trend As FormTrend = Nothing)
        Me.InitializeComponent()
        listForm = list
        If trend IsNot Nothing Then
            trendform = trend
            btnGo.Text = "Add"
            CheckBoxParam.Checked = False
        End If
    End Sub

    Private Sub txtName_TextChanged(sender As TextBox, e As EventArgs) Handles txtName.TextChanged
        Dim TextChangedInside As Boolean = False
        ' Results are cleared and Go is hidden before any early return, so a too-short query never
        ' leaves stale rows or an active Go.
        ListView1.Items.Clear()
        btnGo.Enabled = False
        btnGo.Visible = False
        Dim t = sender.Text.ToLower
        If t = "" Then Return
        ' Enter triggers Go while searching; btnGo_Click later moves AcceptButton to btnClose
        ' after an add, and the next keystroke moves it back here.
        Me.AcceptButton = btnGo

        'multiple item keys
        Dim terms() As String = t.Split(";")
        Dim textItems As New List(Of String)
        ' A lone term needs two characters, and a numeric one needs three, so "12" lists nothing
        ' but "123" searches; split terms have no length limit.
        If terms.Count = 1 Then
            If t.Length < 2 Then
                Return
            ElseIf t.Length < 3 And IsNumeric(t) Then
                Return
            End If
            textItems.Add(t)
        Else
            For Each itm In terms
                If Not itm.Equals("") Then textItems.Add(itm.Trim())
            Next
        End If

        ' Counts matching rows, not terms, across both categories; the total decides at the end
        ' whether Go is offered.
        Dim count_of_terms_found As Integer = 0
        Dim headerParam As Boolean = False
        If CheckBoxParam.Checked Then
            For i = 0 To listForm.tcParameters.TabPages.Count - 1
                ' getListView numbers pages from 1, so the zero-based tab index is shifted by one.
                Dim list As bcView = listForm.getListView(i + 1, bcViewItem.itemType.Parameter)
                For Each item As bcViewItem In list.Items
                    Dim description As String = item.SubItems(bcViewItem.index_description).Text
                    Dim reg As String = item.getRegister
                    Dim found As Boolean = True
                    ' A term is satisfied by the lowercased description or by the register text as
                    ' stored; the first term found in neither clears found and stops the check.
                    For Each term In textItems
                        If description.ToLower.Contains(term) Then
                            Continue For
                        ElseIf reg.Contains(term) Then
                            Continue For
                        Else
                            found = False
                            Exit For
                        End If
                    Next
                    If found Then
                        count_of_terms_found += 1
                        ' The header is added once, before the first parameter match, and has no
                        ' Tag, which is how the click handlers tell it apart from real rows.
                        If Not headerParam Then
                            Dim header = New ListViewItem("Parameters")
                            header.BackColor = Drawing.Color.LightGray
                            ListView1.Items.Add(header)
                            headerParam = True
                        End If
                        Dim row As ListViewItem
                        ' The first column shows the row's group name, falling back to the page
                        ' name when the group is empty.
                        If item.SubItems(bcViewItem.index_groupName).Text = "" Then
                            row = New ListViewItem(list.pageName)
                        Else
                            row = New ListViewItem(item.SubItems(bcViewItem.index_groupName).Text)
                        End If
                        row.SubItems.Add(reg)
                        row.SubItems.Add(description)
                        ' The source bcViewItem is kept in Tag so the handlers can reach its type,
                        ' page, register and owning list.
                        row.Tag = item
                        ListView1.Items.Add(row)
                    End If
                Next
            Next
        End If

        Dim headerMeter As Boolean = False
        If CheckBoxMeter.Checked Then
            ' Meters are searched the same way, with their own header row.
            For i = 0 To listForm.tcMeters.TabPages.Count - 1
                Dim list As bcView = listForm.getListView(i + 1, bcViewItem.itemType.Meter)
                For Each item As bcViewItem In list.Items
                    Dim description As String = item.SubItems(bcViewItem.index_description).Text
                    Dim reg As String = item.getRegister
                    Dim found As Boolean = True
                    For Each term In textItems
                        If IsNumeric(term) And TextChangedInside Then
                        End If
                        If description.ToLower.Contains(term) Then
                            Continue For
                        ElseIf reg.Contains(term) Then
                            Continue For
                        Else
                            found = False
                            Exit For
                        End If
                    Next
                    If found Then
                        count_of_terms_found += 1
                        If Not headerMeter Then
                            Dim header = New ListViewItem("Meters")
                            header.BackColor = Drawing.Color.LightGray
                            ListView1.Items.Add(header)
                            headerMeter = True
                        End If
                        Dim row As ListViewItem
                        If item.SubItems(bcViewItem.index_groupName).Text = "" Then
                            row = New ListViewItem(list.pageName)
                        Else
                            row = New ListViewItem(item.SubItems(bcViewItem.index_groupName).Text)
                        End If
                        row.SubItems.Add(item.getRegister)
                        row.SubItems.Add(description)
                        row.Tag = item
                        ListView1.Items.Add(row)
                    End If
                Next
            Next
        End If

        ' One match means ListView1 holds exactly a header plus that row, which btnGo_Click reads
        ' at index 1; in trend mode, numeric text matching nothing lets Go add the typed number as
        ' a register directly.
        If count_of_terms_found = 1 Then
            btnGo.Enabled = True
            btnGo.Visible = True
        ElseIf trendform IsNot Nothing And count_of_terms_found = 0 And IsNumeric(sender.Text) Then
            btnGo.Enabled = True
            btnGo.Visible = True
        End If
    End Sub

    Private Sub FormSearch_Load(sender As Object, e As EventArgs) Handles Me.Load
    End Sub

    Private Sub listView1_doubleClick(sender As ListView, e As EventArgs) Handles ListView1.DoubleClick
        Try
            If sender.SelectedItems.Count = 0 Then Exit Sub
            Dim row As ListViewItem = sender.SelectedItems(0)
            ' Header rows carry no Tag and are ignored.
            If row.Tag Is Nothing Then Exit Sub
            Dim item As bcViewItem = row.Tag
            Dim list As bcView = item.ListView
            If trendform IsNot Nothing Then
                Dim reg = item.getRegister
                ' As with Go, the shown bit is one lower than the stored one that addLine takes.
                If reg.Contains(".") Then reg = reg.Split(".")(0) + "." + CStr(CInt(reg.Split(".")(1)) + 1)
                ' The duplicate check uses the adjusted register, so a row shown as "40010.3" is
                ' checked and added as "40010.4".
                If trendform.containsReg(reg) Then
                    Dim result As MsgBoxResult = MsgBox("Already trending " + reg + ". Add duplicate meter?", MsgBoxStyle.OkCancel, "Duplicate Meter")
                    If result = MsgBoxResult.Ok Then
                        trendform.addLine(reg, "", Nothing, 1, 1, 0, False, -1, -1, "")
                    End If
                Else
                    trendform.addLine(reg, "", Nothing, 1, 1, 0, False, -1, -1, "")
                End If
                Exit Sub
            End If
            ' Tab 0 of tcLists holds parameters and tab 1 holds meters; item.page is 1-based, so
            ' one is subtracted for the inner tab control.
            Select Case item.type
                Case bcViewItem.itemType.Parameter
                    listForm.tcLists.SelectTab(0)
                    listForm.tcParameters.SelectTab(item.page - 1)
                Case bcViewItem.itemType.Meter
                    listForm.tcLists.SelectTab(1)
                    listForm.tcMeters.SelectTab(item.page - 1)
            End Select
            ' The source row is selected and scrolled into view, and focus is given to the owning
            ' form and then its list, before the dialog closes.
            item.Selected = True
            item.Focused = True
            item.EnsureVisible()
            listForm.Focus()
            list.Focus()
            Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub

    Private Sub formSearch_shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The list is sized to fill its panel once the form is first displayed.
        ListView1.Width = Panel1.Width
        ListView1.Height = Panel1.Height
    End Sub

    Private Sub btnGo_Click(sender As Object, e As EventArgs) Handles btnGo.Click
        If trendform Is Nothing Then
            ' A count of 2 is the header plus a single match, the same state in which
            ' txtName_TextChanged showed Go; any other count just hides the button.
            If ListView1.Items.Count = 2 Then
                Dim item As bcViewItem = ListView1.Items(1).Tag
                Dim list As bcView = item.ListView
                Select Case item.type
                    Case bcViewItem.itemType.Parameter
                        listForm.tcLists.SelectTab(0)
                        listForm.tcParameters.SelectTab(item.page - 1)
                    Case bcViewItem.itemType.Meter
                        listForm.tcLists.SelectTab(1)
                        listForm.tcMeters.SelectTab(item.page - 1)
                End Select

                item.Selected = True
                item.Focused = True
                item.EnsureVisible()
                listForm.Focus()
                list.Focus()
                Me.Close()
            Else
                btnGo.Visible = False
            End If
        Else
            Dim reg As String = ""
            Dim ok As Boolean = False
            ' The register comes from the second column of the single match, or, when nothing is
            ' listed, from the typed text if it is numeric and at least three characters long.
            If ListView1.Items.Count = 2 Then
                ok = True
                reg = ListView1.Items(1).SubItems(1).Text
            ElseIf ListView1.Items.Count = 0 Then
                If IsNumeric(txtName.Text) And txtName.Text.Length >= 3 Then
                    ok = True
                    reg = txtName.Text
                End If
            End If
            If ok Then
                ' The same bit shift as on double-click, e.g. "100.0" becomes "100.1"; text
                ' without a dot is added unchanged.
                If reg.Contains(".") Then
                    Dim buffer As String() = reg.Split(".")
                    reg = buffer(0) + "." + CStr(CDbl(buffer(1)) + 1)
                End If
                If trendform.containsReg(reg) Then
                    Dim result As MsgBoxResult = MsgBox("Already trending " + reg + ". Add duplicate meter?", MsgBoxStyle.OkCancel, "Duplicate Meter")
                    If result = MsgBoxResult.Ok Then
                        trendform.addLine(reg, "", Nothing, 1, 1, 0, False, -1, -1, "")
                        ' After an add, Enter closes the dialog rather than adding the same
                        ' register again.
                        Me.AcceptButton = btnClose
                    End If
                Else
                    trendform.addLine(reg, "", Nothing, 1, 1, 0, False, -1, -1, "")
                    Me.AcceptButton = btnClose
                End If
                ' Clearing the box raises TextChanged, which empties the results and hides Go,
                ' ready for the next register.
                txtName.Text = ""
            End If
        End If
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both checkboxes share this handler. Blanking the text and then restoring it raises
    ''' TextChanged, so the search reruns with the new filter; the blank step ensures the final
    ''' assignment counts as a change.
    ''' </summary>
    Private Sub CheckBoxParam_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxParam.CheckedChanged, CheckBoxMeter.CheckedChanged
        Dim term As String = ""
        term = txtName.Text
        If Not term.Equals("") Then
            txtName.Text = ""
            txtName.Text = term
        End If
    End Sub
End Class
