Imports System.Windows.Forms
Imports RalraNo
Imports Xunit

''' <summary>Search (FormSearch), sorting the lists and the About box, on the MV stand-in.</summary>
Public Class SearchSortTests

    <Fact>
    Public Sub SearchFindsByDescriptionOrRegisterAndJumpsToTheRow()
        NewAppData()
        Using drive = StartDrive("mv.txt")
            Dim f As FormInterface = Launch(0, drive.Port)
            f.SearchToolStripMenuItem.PerformClick()
            ' Last() rather than Single() still works if more than one search window is open.
            Dim s As FormSearch = Application.OpenForms.OfType(Of FormSearch)().Last()
            ' The list follows the text as soon as it is set. Rows gives a group header such as
            ' "Parameters" as a row of its own, with one subitem.
            s.txtName.Text = "FLA"
            Assert.Equal("Parameters|Motor 40101 Motor FLA", Rows(s))
            ' A register needs three digits; meters match too.
            s.txtName.Text = "4042"
            Assert.Equal("Meters|Motor 40423 Current A|Motor 40424 Current B|Motor 40425 Current C|Motor 40426 Motor Temperature", Rows(s))
            ' Row 0 is the "Meters" header, so index 3 is the third meter: Current C, register
            ' 40425.
            s.ListView1.Items(3).Selected = True
            ' Handler finds the private handler by reflection and calls it with the list as
            ' sender, as the double-click event would. The test then expects the search window to
            ' be gone, the main window on tab 1, and the 40425 row of list (1, 1) selected.
            Handler(s, "listView1_doubleClick", s.ListView1, EventArgs.Empty)
            Assert.True(s.IsDisposed)
            Assert.Equal(1, f.tcLists.SelectedIndex)
            ' Row matches on the last subitem of each row, which holds the register in these
            ' lists.
            Assert.True(Row(f.getListView(1, 1), "40425").Selected)

            ' Ctrl+F on the main window opens search again. Single() checks that only this new
            ' window is open, because the first one was disposed by the jump.
            Handler(f, "FormInterface_keyDown", f, New KeyEventArgs(Keys.Control Or Keys.F))
            Application.OpenForms.OfType(Of FormSearch)().Single().Close()
        End Using
    End Sub

    <Fact>
    Public Sub SearchInTrendModeAddsTheMeter()
        NewAppData()
        Using drive = StartDrive("mv.txt")
            Dim f As FormInterface = Launch(0, drive.Port)
            ' A new trend window opens and is reached through plotWindow, so its Search button
            ' opens search in trend mode.
            f.PlotMetersToolStripMenuItem.PerformClick()
            Dim t As FormTrend = f.plotWindow
            t.btnSearch.PerformClick()
            Dim s As FormSearch = Application.OpenForms.OfType(Of FormSearch)().Last()
            ' Trend mode starts with meters only.
            s.txtName.Text = "motor;temp"
            ' The header plus one match means row 1 is the Motor Temperature meter.
            Assert.Equal("Meters|Motor 40426 Motor Temperature", Rows(s))
            s.ListView1.Items(1).Selected = True
            Handler(s, "listView1_doubleClick", s.ListView1, EventArgs.Empty)
            ' In trend mode a double-click adds the meter and keeps search open, unlike the plain
            ' search above, which closes.
            Assert.False(s.IsDisposed)
            ' A bit is listed one lower than it is stored, and the meter takes the stored bit.
            s.CheckBoxParam.Checked = True
            s.txtName.Text = "auto restart"
            ' With parameters listed, row 1 after the header is Auto Restart. The parameter list
            ' shows it as 40120.2, and the meter gets 40120.3, as the next assertion checks.
            s.ListView1.Items(1).Selected = True
            Handler(s, "listView1_doubleClick", s.ListView1, EventArgs.Empty)
            ' A register in no list is added with Add.
            s.txtName.Text = "40407"
            ' With no match the list is fully empty, with no header row.
            Assert.Equal("", Rows(s))
            s.btnGo.PerformClick()
            ' Meters keep the order they were added in.
            Assert.Equal({"40426", "40120.3", "40407"}, t.meters.Cast(Of FormTrend.TrendMeter).Select(Function(m) m.reg))
            ' The third meter's value column ends in a space with no unit after "120".
            Assert.True(WaitFor(Function() t.ListView1.Items(2).SubItems(2).Text = "120 "))
            s.Close()
            ' Every trend window is closed so that the next test starts with none.
            TrendTests.CloseTrends()
        End Using
    End Sub

    <Fact>
    Public Sub SortSortsEveryListAndAColumnClickReverses()
        NewAppData()
        Using drive = StartDrive("mv.txt")
            Dim f As FormInterface = Launch(0, drive.Port)
            ' Sorting by description orders each list by column 1, the description column.
            f.DescriptionToolStripMenuItem.PerformClick()
            Assert.Equal("Auto Restart|Local Control Source|Motor FLA", Column(f.parView1, 1))
            ' Under Mono a list not yet shown sorts when its page is first shown.
            f.tcParameters.SelectedIndex = 1
            f.tcLists.SelectedIndex = 1
            Assert.Equal("AI1 Scaling|Controller IP Address", Column(f.getListView(2, 0), 1))
            Assert.Equal("Current A|Current B|Current C|DC Bus Voltage|Motor Power|Motor Temperature", Column(f.getListView(1, 1), 1))
            ' Clicking the column the list is already sorted on reverses the order, and a second
            ' click brings back ascending order.
            Handler(f, "listView_columnClick", f.parView1, New ColumnClickEventArgs(1))
            Assert.Equal("Motor FLA|Local Control Source|Auto Restart", Column(f.parView1, 1))
            Handler(f, "listView_columnClick", f.parView1, New ColumnClickEventArgs(1))
            Assert.Equal("Auto Restart|Local Control Source|Motor FLA", Column(f.parView1, 1))

            ' Register is column 4 of the parameters and column 3 of the meters.
            f.RegisterToolStripMenuItem.PerformClick()
            Assert.Equal("40404|40423|40424|40425|40426|40433", Column(f.getListView(1, 1), 3))
            f.UndoSortToolStripMenuItem.PerformClick()
            ' After undo the rows come back in load order (40101, 44448, 40120.2), which is not
            ' register order.
            Assert.Equal("40101|44448|40120.2", Column(f.parView1, 4))
        End Using
    End Sub

    <Fact>
    Public Sub DataMenuOffersNoSortingInGraphicsView()
        NewAppData()
        Using drive = StartDrive("mv.txt")
            ' The third argument reaches setView through StoreTcp, so this device opens in view 1
            ' rather than the list view.
            Dim f As FormInterface = Launch(0, drive.Port, 1)
            f.DataToolStripMenuItem.ShowDropDown()
            Assert.False(f.SortToolStripMenuItem.Enabled)
            f.DataToolStripMenuItem.HideDropDown()
            ' The drop-down is opened again after the view changes, so the test reads the menu
            ' state for the new view.
            setView(0, 0)
            f.DataToolStripMenuItem.ShowDropDown()
            Assert.True(f.SortToolStripMenuItem.Enabled)
            f.DataToolStripMenuItem.HideDropDown()
        End Using
    End Sub

    <Fact>
    Public Sub AboutShowsTheProgramVersion()
        NewAppData()
        Using drive = StartDrive("mv.txt")
            Dim f As FormInterface = Launch(0, drive.Port)
            f.AboutToolStripMenuItem.PerformClick()
            Dim about As FormVersion = Application.OpenForms.OfType(Of FormVersion)().Single()
            ' The label is compared with the version of the assembly that holds FormVersion.
            Assert.Equal(GetType(FormVersion).Assembly.GetName().Version.ToString(), about.LblBuild.Text)
            about.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Subitems are joined with spaces and rows with "|", so a header row gives one word between
    ''' bars.
    ''' </summary>
    Private Shared Function Rows(s As FormSearch) As String
        Return String.Join("|", s.ListView1.Items.Cast(Of ListViewItem).Select(Function(r) String.Join(" ", r.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(c) c.Text))))
    End Function

    ''' <summary>
    ''' Reading subitem i throws if any row has fewer than i + 1 subitems.
    ''' </summary>
    Private Shared Function Column(list As ListView, i As Integer) As String
        Return String.Join("|", list.Items.Cast(Of ListViewItem).Select(Function(r) r.SubItems(i).Text))
    End Function
End Class
