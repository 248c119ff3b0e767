' Creates forty-nine bcView list controls and sixty-seven column headers, configures them, and
' places each view inside a parent container on the form. InitializeCustom first constructs every
' view and header, then calls suspendListLayouts, sets each view's properties and attaches its
' headers, adds each view to its container, and finally calls resumeListLayouts. Seven views get
' explicit Details columns: three eight-column grids headed Cell through PWB Temp, three
' twelve-column grids headed Cell through COM, and a seven-column grid with blank headings. The
' forty-two parView, metView and _tagView controls get no columns here, and the containers,
' ContextMenuStrip_meters and all these fields are declared in other parts of FormInterface.
Option Strict Off
Option Explicit On

Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Drawing.Imaging
Imports System.Data.OleDb
Imports System.Math

Partial Public Class FormInterface
    Inherits System.Windows.Forms.Form

#Region "Designer Generated Code"
    ''' <summary>
    ''' Must run only after the containers (TbPhaseA through tbEventLog) and ContextMenuStrip_meters
    ''' have been constructed, because it reads those fields. A container that is still Nothing
    ''' makes its Controls.Add call throw a NullReferenceException. A menu that is still Nothing
    ''' leaves the parView and metView controls with no shortcut menu. Calling the method a second
    ''' time replaces every view field with a new instance, and the new views are added next to the
    ''' old ones, which stay in each container.
    ''' </summary>
    Private Sub InitializeCustom()
        ' The seven views built with True are exactly the seven that later receive explicit
        ' ColumnHeader sets and View.Details. The flag's effect is decided inside bcView's
        ' constructor, so a view built here with the other flag value should be checked against
        ' that class first.
        ListViewA = New bcView(True)
        ListViewB = New bcView(True)
        ListViewC = New bcView(True)
        ' ListFaultsA to C are built with the same True flag as the eight-column grids even though
        ' they get twelve columns, so the flag here is not paired with one particular column set.
        ListFaultsA = New bcView(True)
        ListFaultsB = New bcView(True)
        ListFaultsC = New bcView(True)
        ' ListViewLayout is the last of the seven views built with True; its seven blank-headed
        ' columns and larger font are set further down.
        ListViewLayout = New bcView(True)
        ' The twenty parView controls are built with False. Each one later gets the shared
        ' ContextMenuStrip_meters and MultiSelect = False, and is added to the container with the
        ' same number, so parView5 ends up in tb5.
        parView1 = New bcView(False)
        parView2 = New bcView(False)
        parView3 = New bcView(False)
        parView4 = New bcView(False)
        parView5 = New bcView(False)
        parView6 = New bcView(False)
        parView7 = New bcView(False)
        parView8 = New bcView(False)
        parView9 = New bcView(False)
        parView10 = New bcView(False)
        parView11 = New bcView(False)
        parView12 = New bcView(False)
        parView13 = New bcView(False)
        parView14 = New bcView(False)
        parView15 = New bcView(False)
        parView16 = New bcView(False)
        parView17 = New bcView(False)
        parView18 = New bcView(False)
        parView19 = New bcView(False)
        parView20 = New bcView(False)
        ' The twenty metView controls repeat the parView setup, but their containers are numbered
        ' twenty higher: metView N goes into tb(N + 20), so metView1 lands in tb21 and metView20
        ' in tb40.
        metView1 = New bcView(False)
        metView2 = New bcView(False)
        metView3 = New bcView(False)
        metView4 = New bcView(False)
        metView5 = New bcView(False)
        metView6 = New bcView(False)
        metView7 = New bcView(False)
        metView8 = New bcView(False)
        metView9 = New bcView(False)
        metView10 = New bcView(False)
        metView11 = New bcView(False)
        metView12 = New bcView(False)
        metView13 = New bcView(False)
        metView14 = New bcView(False)
        metView15 = New bcView(False)
        metView16 = New bcView(False)
        metView17 = New bcView(False)
        metView18 = New bcView(False)
        metView19 = New bcView(False)
        metView20 = New bcView(False)
        ' The two _tagView controls are set up like the metView controls except that they get no
        ' ContextMenuStrip. They go into tbFaultLog and tbEventLog.
        _tagViewFaults = New bcView(False)
        _tagViewEvents = New bcView(False)
        ' Each view owns its own header objects. The three eight-column grids therefore need
        ' twenty-four headers and the three twelve-column grids thirty-six; with seven for
        ' ListViewLayout that makes sixty-seven. The number in a header's name does not set its
        ' column position. Only its place in the matching Columns.AddRange array does.
        ColumnHeader1 = New ColumnHeader
        ColumnHeader2 = New ColumnHeader
        ColumnHeader3 = New ColumnHeader
        ColumnHeader4 = New ColumnHeader
        ColumnHeader5 = New ColumnHeader
        ColumnHeader6 = New ColumnHeader
        ColumnHeader7 = New ColumnHeader
        ColumnHeader8 = New ColumnHeader
        ColumnHeader9 = New ColumnHeader
        ColumnHeader10 = New ColumnHeader
        ColumnHeader11 = New ColumnHeader
        ColumnHeader12 = New ColumnHeader
        ColumnHeader13 = New ColumnHeader
        ColumnHeader14 = New ColumnHeader
        ColumnHeader15 = New ColumnHeader
        ColumnHeader16 = New ColumnHeader
        ColumnHeader17 = New ColumnHeader
        ColumnHeader18 = New ColumnHeader
        ColumnHeader19 = New ColumnHeader
        ColumnHeader20 = New ColumnHeader
        ColumnHeader21 = New ColumnHeader
        ColumnHeader22 = New ColumnHeader
        ColumnHeader23 = New ColumnHeader
        ColumnHeader24 = New ColumnHeader
        ColumnHeader25 = New ColumnHeader
        ColumnHeader26 = New ColumnHeader
        ColumnHeader27 = New ColumnHeader
        ColumnHeader28 = New ColumnHeader
        ColumnHeader29 = New ColumnHeader
        ColumnHeader30 = New ColumnHeader
        ColumnHeader31 = New ColumnHeader
        ColumnHeader32 = New ColumnHeader
        ColumnHeader33 = New ColumnHeader
        ' ColumnHeader62 and 63 are created between 33 and 34, and ListFaultsA's AddRange lists
        ' them the same way, so IOC+ and IOC- come after OC and before COM. The pairs 64/65 and
        ' 66/67 play the same part in ListFaultsB and ListFaultsC.
        ColumnHeader62 = New ColumnHeader
        ColumnHeader63 = New ColumnHeader
        ColumnHeader34 = New ColumnHeader
        ColumnHeader35 = New ColumnHeader
        ColumnHeader36 = New ColumnHeader
        ColumnHeader37 = New ColumnHeader
        ColumnHeader38 = New ColumnHeader
        ColumnHeader39 = New ColumnHeader
        ColumnHeader40 = New ColumnHeader
        ColumnHeader41 = New ColumnHeader
        ColumnHeader42 = New ColumnHeader
        ColumnHeader43 = New ColumnHeader
        ColumnHeader64 = New ColumnHeader
        ColumnHeader65 = New ColumnHeader
        ColumnHeader44 = New ColumnHeader
        ColumnHeader45 = New ColumnHeader
        ColumnHeader46 = New ColumnHeader
        ColumnHeader47 = New ColumnHeader
        ColumnHeader48 = New ColumnHeader
        ColumnHeader49 = New ColumnHeader
        ColumnHeader50 = New ColumnHeader
        ColumnHeader51 = New ColumnHeader
        ColumnHeader52 = New ColumnHeader
        ColumnHeader53 = New ColumnHeader
        ColumnHeader66 = New ColumnHeader
        ColumnHeader67 = New ColumnHeader
        ColumnHeader54 = New ColumnHeader
        ColumnHeader55 = New ColumnHeader
        ColumnHeader56 = New ColumnHeader
        ColumnHeader57 = New ColumnHeader
        ColumnHeader58 = New ColumnHeader
        ColumnHeader59 = New ColumnHeader
        ColumnHeader60 = New ColumnHeader
        ColumnHeader61 = New ColumnHeader
        ' Everything from here until resumeListLayouts is property setup and parenting. Any new
        ' view or property change added to this method belongs between these two calls so that the
        ' same suspend/resume pair covers it.
        suspendListLayouts()
        ' 
        ' ListViewA
        ' 
        ListViewA.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        ' Only ListViewA and ListViewLayout set BackColor in this method. ListViewB and ListViewC
        ' keep whatever colour bcView or the ListView base supplies, so the three eight-column
        ' grids are not guaranteed to look alike.
        ListViewA.BackColor = Color.White
        ' The AddRange order is the left-to-right column order, so index 0 is Cell and index 7 is
        ' PWB Temp. The eight widths add up to 38+69+71+55+58+100+101+74 = 566 pixels. That is
        ' more than the 542-pixel starting width set below, so at that size the last column runs
        ' past the right edge until anchoring widens the view.
        ListViewA.Columns.AddRange(New ColumnHeader() {ColumnHeader1, ColumnHeader2, ColumnHeader3, ColumnHeader4, ColumnHeader5, ColumnHeader6, ColumnHeader7, ColumnHeader8})
        ' ListViewA, B and C each get their own Font object rather than sharing one. The final
        ' argument is the GDI character-set byte, 0 here. Only these three views and
        ' ListViewLayout set a Font in this method.
        ListViewA.Font = New Font("Arial", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ' FullRowSelect highlights the whole selected row instead of only its first cell.
        ' GridLines draws cell borders, and the ListView shows them only in Details view, which is
        ' set at the end of this block.
        ListViewA.FullRowSelect = True
        ListViewA.GridLines = True
        ' With HideSelection = False the selected row stays highlighted after focus moves to
        ' another control. Every view in this method sets it the same way.
        ListViewA.HideSelection = False
        ' Every view is placed at its container's top-left corner and anchored to all four edges.
        ' As the container resizes, the view keeps its distances to those edges and grows or
        ' shrinks with it, so the Size given below is only a starting size.
        ListViewA.Location = New Point(0, 0)
        ' Margin is set to zero here, on ListViewB, ListViewC, ListViewLayout, parView1 and
        ' parView2, and left at the default on all other views. Margin is used by layout
        ' containers such as FlowLayoutPanel and TableLayoutPanel; it does not move a child placed
        ' by Location and Anchor.
        ListViewA.Margin = New Padding(0)
        ' Name matches the field name, so a lookup by control name, such as Controls.Find, finds
        ' this view under the same identifier.
        ListViewA.Name = "ListViewA"
        ' With OwnerDraw = True the ListView raises DrawColumnHeader, DrawItem and DrawSubItem and
        ' leaves painting to their handlers. Those handlers, or DrawDefault set inside them, are
        ' needed, or headers and rows are not painted. Every view here is owner-drawn.
        ListViewA.OwnerDraw = True
        ' ListViewA starts at 542 by 272. Because of the four-edge anchor, the gaps between this
        ' rectangle and its container's edges are kept, not the size itself.
        ListViewA.Size = New Size(542, 272)
        ' TabIndex orders only controls that share a parent. Each view here is added to a
        ' different container, so values such as 0 here and 1 on ListViewB are not compared with
        ' each other.
        ListViewA.TabIndex = 0
        ' UseCompatibleStateImageBehavior = False selects the ListView's newer handling of state
        ' images, which only matters if a StateImageList is assigned to the view.
        ListViewA.UseCompatibleStateImageBehavior = False
        ' Details view is what shows the Columns collection, the column headers and GridLines. The
        ' parView, metView and _tagView controls do not set View in this method.
        ListViewA.View = View.Details
        ' 
        ' ListViewB
        ' 
        ListViewB.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        ' ListViewB repeats ListViewA's eight headings with its own header objects, ColumnHeader9
        ' to 16, in the same order. That gives the same 566-pixel total width against a 533-pixel
        ' starting width.
        ListViewB.Columns.AddRange(New ColumnHeader() {ColumnHeader9, ColumnHeader10, ColumnHeader11, ColumnHeader12, ColumnHeader13, ColumnHeader14, ColumnHeader15, ColumnHeader16})
        ' Same 9-point bold Arial as ListViewA, again as a separate Font instance, so changing one
        ' grid's font leaves the other two as they are.
        ListViewB.Font = New Font("Arial", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ListViewB.FullRowSelect = True
        ListViewB.GridLines = True
        ListViewB.HideSelection = False
        ListViewB.Location = New Point(0, 0)
        ListViewB.Margin = New Padding(0)
        ListViewB.Name = "ListViewB"
        ListViewB.OwnerDraw = True
        ' ListViewB starts at 533 by 329, a different size from ListViewA. Each grid's starting
        ' size is set apart from the others, so they are not kept the same size.
        ListViewB.Size = New Size(533, 329)
        ' TabIndex 1 here against 0 on ListViewA has no effect between them, because ListViewB
        ' goes into TbPhaseB and ListViewA into TbPhaseA.
        ListViewB.TabIndex = 1
        ListViewB.UseCompatibleStateImageBehavior = False
        ListViewB.View = View.Details
        ' 
        ' ListViewC
        ' 
        ListViewC.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        ' ListViewC is the third copy of the eight-column layout, using ColumnHeader17 to 24. Its
        ' 566-pixel column total is wider than its 494-pixel starting width, which is the
        ' narrowest of the three.
        ListViewC.Columns.AddRange(New ColumnHeader() {ColumnHeader17, ColumnHeader18, ColumnHeader19, ColumnHeader20, ColumnHeader21, ColumnHeader22, ColumnHeader23, ColumnHeader24})
        ListViewC.Font = New Font("Arial", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ListViewC.FullRowSelect = True
        ListViewC.GridLines = True
        ListViewC.HideSelection = False
        ListViewC.Location = New Point(0, 0)
        ListViewC.Margin = New Padding(0)
        ListViewC.Name = "ListViewC"
        ListViewC.OwnerDraw = True
        ' ListViewC starts at 494 by 321 and, like its siblings, follows its container's size
        ' through the four-edge anchor.
        ListViewC.Size = New Size(494, 321)
        ListViewC.TabIndex = 1
        ListViewC.UseCompatibleStateImageBehavior = False
        ListViewC.View = View.Details
        ' 
        ' ColumnHeader1
        ' 
        ColumnHeader1.Text = "Cell"
        ' The Cell column sets no TextAlign, so it stays left-aligned, while every column after it
        ' is centred. The same pattern holds in all three eight-column grids and all three
        ' twelve-column grids.
        ColumnHeader1.Width = 38
        ' 
        ' ColumnHeader2
        ' 
        ColumnHeader2.Text = "Top Cap V"
        ' Centred text applies to the heading and to the subitems in this column. Because the view
        ' is owner-drawn, the draw handlers decide how the cell text is actually placed.
        ColumnHeader2.TextAlign = HorizontalAlignment.Center
        ColumnHeader2.Width = 69
        ' 
        ' ColumnHeader3
        ' 
        ColumnHeader3.Text = "Btm Cap V"
        ColumnHeader3.TextAlign = HorizontalAlignment.Center
        ColumnHeader3.Width = 71
        ' 
        ' ColumnHeader4
        ' 
        ColumnHeader4.Text = "+5 V"
        ColumnHeader4.TextAlign = HorizontalAlignment.Center
        ColumnHeader4.Width = 55
        ' 
        ' ColumnHeader5
        ' 
        ColumnHeader5.Text = "+15 V"
        ColumnHeader5.TextAlign = HorizontalAlignment.Center
        ColumnHeader5.Width = 58
        ' 
        ' ColumnHeader6
        ' 
        ColumnHeader6.Text = "Top IGBT Temp"
        ColumnHeader6.TextAlign = HorizontalAlignment.Center
        ' Top IGBT Temp at 100 and Btm IGBT Temp at 101 are the widest columns in the eight-column
        ' grids and together take 201 of the 566 pixels.
        ColumnHeader6.Width = 100
        ' 
        ' ColumnHeader7
        ' 
        ColumnHeader7.Text = "Btm IGBT Temp"
        ColumnHeader7.TextAlign = HorizontalAlignment.Center
        ColumnHeader7.Width = 101
        ' 
        ' ColumnHeader8
        ' 
        ColumnHeader8.Text = "PWB Temp"
        ColumnHeader8.TextAlign = HorizontalAlignment.Center
        ColumnHeader8.Width = 74
        ' 
        ' ColumnHeader9
        ' 
        ColumnHeader9.Text = "Cell"
        ' ColumnHeader9 starts ListViewB's copy with the same text and width as ColumnHeader1. A
        ' change to one grid's widths has to be repeated in the other two to keep the three grids
        ' alike.
        ColumnHeader9.Width = 38
        ' 
        ' ColumnHeader10
        ' 
        ColumnHeader10.Text = "Top Cap V"
        ColumnHeader10.TextAlign = HorizontalAlignment.Center
        ColumnHeader10.Width = 69
        ' 
        ' ColumnHeader11
        ' 
        ColumnHeader11.Text = "Btm Cap V"
        ColumnHeader11.TextAlign = HorizontalAlignment.Center
        ColumnHeader11.Width = 71
        ' 
        ' ColumnHeader12
        ' 
        ColumnHeader12.Text = "+5 V"
        ColumnHeader12.TextAlign = HorizontalAlignment.Center
        ColumnHeader12.Width = 55
        ' 
        ' ColumnHeader13
        ' 
        ColumnHeader13.Text = "+15 V"
        ColumnHeader13.TextAlign = HorizontalAlignment.Center
        ColumnHeader13.Width = 58
        ' 
        ' ColumnHeader14
        ' 
        ColumnHeader14.Text = "Top IGBT Temp"
        ColumnHeader14.TextAlign = HorizontalAlignment.Center
        ColumnHeader14.Width = 100
        ' 
        ' ColumnHeader15
        ' 
        ColumnHeader15.Text = "Btm IGBT Temp"
        ColumnHeader15.TextAlign = HorizontalAlignment.Center
        ColumnHeader15.Width = 101
        ' 
        ' ColumnHeader16
        ' 
        ColumnHeader16.Text = "PWB Temp"
        ColumnHeader16.TextAlign = HorizontalAlignment.Center
        ColumnHeader16.Width = 74
        ' 
        ' ColumnHeader17
        ' 
        ColumnHeader17.Text = "Cell"
        ' ColumnHeader17 starts ListViewC's copy. Its widths match ColumnHeader1 and ColumnHeader9
        ' one for one.
        ColumnHeader17.Width = 38
        ' 
        ' ColumnHeader18
        ' 
        ColumnHeader18.Text = "Top Cap V"
        ColumnHeader18.TextAlign = HorizontalAlignment.Center
        ColumnHeader18.Width = 69
        ' 
        ' ColumnHeader19
        ' 
        ColumnHeader19.Text = "Btm Cap V"
        ColumnHeader19.TextAlign = HorizontalAlignment.Center
        ColumnHeader19.Width = 71
        ' 
        ' ColumnHeader20
        ' 
        ColumnHeader20.Text = "+5 V"
        ColumnHeader20.TextAlign = HorizontalAlignment.Center
        ColumnHeader20.Width = 55
        ' 
        ' ColumnHeader21
        ' 
        ColumnHeader21.Text = "+15 V"
        ColumnHeader21.TextAlign = HorizontalAlignment.Center
        ColumnHeader21.Width = 58
        ' 
        ' ColumnHeader22
        ' 
        ColumnHeader22.Text = "Top IGBT Temp"
        ColumnHeader22.TextAlign = HorizontalAlignment.Center
        ColumnHeader22.Width = 100
        ' 
        ' ColumnHeader23
        ' 
        ColumnHeader23.Text = "Btm IGBT Temp"
        ColumnHeader23.TextAlign = HorizontalAlignment.Center
        ColumnHeader23.Width = 101
        ' 
        ' ColumnHeader24
        ' 
        ColumnHeader24.Text = "PWB Temp"
        ColumnHeader24.TextAlign = HorizontalAlignment.Center
        ColumnHeader24.Width = 74
        ' 
        ' ListFaultsA
        ' 
        ListFaultsA.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        ' The twelve columns appear as Cell, +5V, +15V, ARC, Top V, Btm V, Top Shoot, Btm Shoot,
        ' OC, IOC+, IOC- and COM, so COM has index 11. The widths
        ' 38+42+42+45+45+46+68+72+42+42+42+42 add up to 566, the same total as the eight-column
        ' grids, which is wider than this view's 521-pixel starting width.
        ListFaultsA.Columns.AddRange(New ColumnHeader() {ColumnHeader25, ColumnHeader26, ColumnHeader27, ColumnHeader28, ColumnHeader29, ColumnHeader30, ColumnHeader31, ColumnHeader32, ColumnHeader33, ColumnHeader62, ColumnHeader63, ColumnHeader34})
        ' The twelve-column grids set no Font, BackColor or Margin. Font is an ambient property,
        ' so they show the font of the container they are added to.
        ListFaultsA.FullRowSelect = True
        ListFaultsA.GridLines = True
        ListFaultsA.HideSelection = False
        ListFaultsA.Location = New Point(0, 0)
        ListFaultsA.Name = "ListFaultsA"
        ListFaultsA.OwnerDraw = True
        ' ListFaultsA starts at 521 by 317. Its starting size is set apart from ListViewA's, even
        ' though both have the same 566-pixel column total.
        ListFaultsA.Size = New Size(521, 317)
        ListFaultsA.TabIndex = 0
        ListFaultsA.UseCompatibleStateImageBehavior = False
        ListFaultsA.View = View.Details
        ' 
        ' ListFaultsB
        ' 
        ListFaultsB.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        ' ListFaultsB uses ColumnHeader35 to 43, then 64 and 65, then 44, which gives the same
        ' twelve-column order as ListFaultsA.
        ListFaultsB.Columns.AddRange(New ColumnHeader() {ColumnHeader35, ColumnHeader36, ColumnHeader37, ColumnHeader38, ColumnHeader39, ColumnHeader40, ColumnHeader41, ColumnHeader42, ColumnHeader43, ColumnHeader64, ColumnHeader65, ColumnHeader44})
        ListFaultsB.FullRowSelect = True
        ListFaultsB.GridLines = True
        ListFaultsB.HideSelection = False
        ListFaultsB.Location = New Point(0, 0)
        ListFaultsB.Name = "ListFaultsB"
        ListFaultsB.OwnerDraw = True
        ListFaultsB.Size = New Size(532, 355)
        ListFaultsB.TabIndex = 1
        ListFaultsB.UseCompatibleStateImageBehavior = False
        ListFaultsB.View = View.Details
        ' 
        ' ListFaultsC
        ' 
        ListFaultsC.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        ' ListFaultsC uses ColumnHeader45 to 53, then 66 and 67, then 54, so its column indices
        ' match the other two twelve-column grids.
        ListFaultsC.Columns.AddRange(New ColumnHeader() {ColumnHeader45, ColumnHeader46, ColumnHeader47, ColumnHeader48, ColumnHeader49, ColumnHeader50, ColumnHeader51, ColumnHeader52, ColumnHeader53, ColumnHeader66, ColumnHeader67, ColumnHeader54})
        ListFaultsC.FullRowSelect = True
        ListFaultsC.GridLines = True
        ListFaultsC.HideSelection = False
        ListFaultsC.Location = New Point(0, 0)
        ListFaultsC.Name = "ListFaultsC"
        ListFaultsC.OwnerDraw = True
        ListFaultsC.Size = New Size(545, 353)
        ListFaultsC.TabIndex = 1
        ListFaultsC.UseCompatibleStateImageBehavior = False
        ListFaultsC.View = View.Details
        ' 
        ' ColumnHeader25
        ' 
        ColumnHeader25.Text = "Cell"
        ' The Cell column keeps the same 38-pixel width as in the eight-column grids.
        ColumnHeader25.Width = 38
        ' 
        ' ColumnHeader26
        ' 
        ColumnHeader26.Text = "+5V"
        ColumnHeader26.TextAlign = HorizontalAlignment.Center
        ' 42 pixels is the narrowest width used here and is shared by +5V, +15V, OC, IOC+, IOC-
        ' and COM. ARC and Top V are 45 and Btm V is 46.
        ColumnHeader26.Width = 42
        ' 
        ' ColumnHeader27
        ' 
        ColumnHeader27.Text = "+15V"
        ColumnHeader27.TextAlign = HorizontalAlignment.Center
        ColumnHeader27.Width = 42
        ' 
        ' ColumnHeader28
        ' 
        ColumnHeader28.Text = "ARC"
        ColumnHeader28.TextAlign = HorizontalAlignment.Center
        ColumnHeader28.Width = 45
        ' 
        ' ColumnHeader29
        ' 
        ColumnHeader29.Text = "Top V"
        ColumnHeader29.TextAlign = HorizontalAlignment.Center
        ColumnHeader29.Width = 45
        ' 
        ' ColumnHeader30
        ' 
        ColumnHeader30.Text = "Btm V"
        ColumnHeader30.TextAlign = HorizontalAlignment.Center
        ColumnHeader30.Width = 46
        ' 
        ' ColumnHeader31
        ' 
        ColumnHeader31.Text = "Top Shoot"
        ColumnHeader31.TextAlign = HorizontalAlignment.Center
        ' Top Shoot at 68 and Btm Shoot at 72 are the widest columns in the twelve-column grids,
        ' so together with Cell they take 178 of the 566 pixels.
        ColumnHeader31.Width = 68
        ' 
        ' ColumnHeader32
        ' 
        ColumnHeader32.Text = "Btm Shoot"
        ColumnHeader32.TextAlign = HorizontalAlignment.Center
        ColumnHeader32.Width = 72
        ' 
        ' ColumnHeader33
        ' 
        ColumnHeader33.Text = "OC"
        ColumnHeader33.TextAlign = HorizontalAlignment.Center
        ColumnHeader33.Width = 42
        ' 
        ' ColumnHeader62
        ' 
        ColumnHeader62.Text = "IOC+"
        ' IOC+ is set up after OC here, matching its place in the AddRange array, although its
        ' header number is higher than COM's.
        ColumnHeader62.TextAlign = HorizontalAlignment.Center
        ColumnHeader62.Width = 42
        ' 
        ' ColumnHeader63
        ' 
        ColumnHeader63.Text = "IOC-"
        ColumnHeader63.TextAlign = HorizontalAlignment.Center
        ColumnHeader63.Width = 42
        ' 
        ' ColumnHeader34
        ' 
        ColumnHeader34.Text = "COM"
        ColumnHeader34.TextAlign = HorizontalAlignment.Center
        ColumnHeader34.Width = 42
        ' 
        ' ColumnHeader35
        ' 
        ColumnHeader35.Text = "Cell"
        ' ColumnHeader35 starts ListFaultsB's copy. Its widths must match ColumnHeader25's group
        ' for the three twelve-column grids to look alike.
        ColumnHeader35.Width = 38
        ' 
        ' ColumnHeader36
        ' 
        ColumnHeader36.Text = "+5V"
        ColumnHeader36.TextAlign = HorizontalAlignment.Center
        ColumnHeader36.Width = 42
        ' 
        ' ColumnHeader37
        ' 
        ColumnHeader37.Text = "+15V"
        ColumnHeader37.TextAlign = HorizontalAlignment.Center
        ColumnHeader37.Width = 42
        ' 
        ' ColumnHeader38
        ' 
        ColumnHeader38.Text = "ARC"
        ColumnHeader38.TextAlign = HorizontalAlignment.Center
        ColumnHeader38.Width = 45
        ' 
        ' ColumnHeader39
        ' 
        ColumnHeader39.Text = "Top V"
        ColumnHeader39.TextAlign = HorizontalAlignment.Center
        ColumnHeader39.Width = 45
        ' 
        ' ColumnHeader40
        ' 
        ColumnHeader40.Text = "Btm V"
        ColumnHeader40.TextAlign = HorizontalAlignment.Center
        ColumnHeader40.Width = 46
        ' 
        ' ColumnHeader41
        ' 
        ColumnHeader41.Text = "Top Shoot"
        ColumnHeader41.TextAlign = HorizontalAlignment.Center
        ColumnHeader41.Width = 68
        ' 
        ' ColumnHeader42
        ' 
        ColumnHeader42.Text = "Btm Shoot"
        ColumnHeader42.TextAlign = HorizontalAlignment.Center
        ColumnHeader42.Width = 72
        ' 
        ' ColumnHeader43
        ' 
        ColumnHeader43.Text = "OC"
        ColumnHeader43.TextAlign = HorizontalAlignment.Center
        ColumnHeader43.Width = 42
        ' 
        ' ColumnHeader64
        ' 
        ColumnHeader64.Text = "IOC+"
        ColumnHeader64.TextAlign = HorizontalAlignment.Center
        ColumnHeader64.Width = 42
        ' 
        ' ColumnHeader65
        ' 
        ColumnHeader65.Text = "IOC-"
        ColumnHeader65.TextAlign = HorizontalAlignment.Center
        ColumnHeader65.Width = 42
        ' 
        ' ColumnHeader44
        ' 
        ColumnHeader44.Text = "COM"
        ColumnHeader44.TextAlign = HorizontalAlignment.Center
        ColumnHeader44.Width = 42
        ' 
        ' ColumnHeader45
        ' 
        ColumnHeader45.Text = "Cell"
        ' ColumnHeader45 starts ListFaultsC's copy of the twelve columns.
        ColumnHeader45.Width = 38
        ' 
        ' ColumnHeader46
        ' 
        ColumnHeader46.Text = "+5V"
        ColumnHeader46.TextAlign = HorizontalAlignment.Center
        ColumnHeader46.Width = 42
        ' 
        ' ColumnHeader47
        ' 
        ColumnHeader47.Text = "+15V"
        ColumnHeader47.TextAlign = HorizontalAlignment.Center
        ColumnHeader47.Width = 42
        ' 
        ' ColumnHeader48
        ' 
        ColumnHeader48.Text = "ARC"
        ColumnHeader48.TextAlign = HorizontalAlignment.Center
        ColumnHeader48.Width = 45
        ' 
        ' ColumnHeader49
        ' 
        ColumnHeader49.Text = "Top V"
        ColumnHeader49.TextAlign = HorizontalAlignment.Center
        ColumnHeader49.Width = 45
        ' 
        ' ColumnHeader50
        ' 
        ColumnHeader50.Text = "Btm V"
        ColumnHeader50.TextAlign = HorizontalAlignment.Center
        ColumnHeader50.Width = 46
        ' 
        ' ColumnHeader51
        ' 
        ColumnHeader51.Text = "Top Shoot"
        ColumnHeader51.TextAlign = HorizontalAlignment.Center
        ColumnHeader51.Width = 68
        ' 
        ' ColumnHeader52
        ' 
        ColumnHeader52.Text = "Btm Shoot"
        ColumnHeader52.TextAlign = HorizontalAlignment.Center
        ColumnHeader52.Width = 72
        ' 
        ' ColumnHeader53
        ' 
        ColumnHeader53.Text = "OC"
        ColumnHeader53.TextAlign = HorizontalAlignment.Center
        ColumnHeader53.Width = 42
        ' 
        ' ColumnHeader66
        ' 
        ColumnHeader66.Text = "IOC+"
        ColumnHeader66.TextAlign = HorizontalAlignment.Center
        ColumnHeader66.Width = 42
        ' 
        ' ColumnHeader67
        ' 
        ColumnHeader67.Text = "IOC-"
        ColumnHeader67.TextAlign = HorizontalAlignment.Center
        ColumnHeader67.Width = 42
        ' 
        ' ColumnHeader54
        ' 
        ColumnHeader54.Text = "COM"
        ColumnHeader54.TextAlign = HorizontalAlignment.Center
        ColumnHeader54.Width = 42
        ' 
        ' ListViewLayout
        ' 
        ListViewLayout.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        ' ListViewLayout sets BackColor White, as ListViewA does.
        ListViewLayout.BackColor = Color.White
        ' The seven widths are 20, 70, 70, 20, 70, 70 and 20, which add up to 340 pixels, well
        ' under the 527-pixel starting width. Narrow 20-pixel columns sit at both ends and between
        ' the two pairs of 70-pixel columns.
        ListViewLayout.Columns.AddRange(New ColumnHeader() {ColumnHeader55, ColumnHeader56, ColumnHeader57, ColumnHeader58, ColumnHeader59, ColumnHeader60, ColumnHeader61})
        ' A 12-point bold font, larger than the 9 points used by ListViewA to C. In Details view
        ' the row height follows the font, so fewer rows fit in the same height.
        ListViewLayout.Font = New Font("Arial", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ListViewLayout.FullRowSelect = True
        ListViewLayout.GridLines = True
        ListViewLayout.HideSelection = False
        ListViewLayout.Location = New Point(0, 0)
        ListViewLayout.Margin = New Padding(0)
        ListViewLayout.Name = "ListViewLayout"
        ListViewLayout.OwnerDraw = True
        ListViewLayout.Size = New Size(527, 326)
        ListViewLayout.TabIndex = 1
        ListViewLayout.UseCompatibleStateImageBehavior = False
        ListViewLayout.View = View.Details
        ' 
        ' ColumnHeader55
        ' 
        ColumnHeader55.Text = " "
        ColumnHeader55.Width = 20
        ' 
        ' ColumnHeader56
        ' 
        ColumnHeader56.Text = " "
        ColumnHeader56.TextAlign = HorizontalAlignment.Center
        ColumnHeader56.Width = 70
        ' 
        ' ColumnHeader57
        ' 
        ColumnHeader57.Text = " "
        ColumnHeader57.TextAlign = HorizontalAlignment.Center
        ColumnHeader57.Width = 70
        ' 
        ' ColumnHeader58
        ' 
        ColumnHeader58.Text = " "
        ColumnHeader58.TextAlign = HorizontalAlignment.Center
        ' ColumnHeader58 is the middle 20-pixel column, dividing the two pairs of 70-pixel
        ' columns.
        ColumnHeader58.Width = 20
        ' 
        ' ColumnHeader59
        ' 
        ColumnHeader59.Text = " "
        ColumnHeader59.TextAlign = HorizontalAlignment.Center
        ColumnHeader59.Width = 70
        ' 
        ' ColumnHeader60
        ' 
        ColumnHeader60.Text = " "
        ColumnHeader60.TextAlign = HorizontalAlignment.Center
        ColumnHeader60.Width = 70
        ' 
        ' ColumnHeader61
        ' 
        ColumnHeader61.Text = " "
        ColumnHeader61.TextAlign = HorizontalAlignment.Center
        ColumnHeader61.Width = 20
        ' 
        ' parView1
        ' 
        parView1.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        ' All forty parView and metView controls get this same ContextMenuStrip_meters instance. A
        ' handler on the menu can find the view that was right-clicked through the menu's
        ' SourceControl property.
        parView1.ContextMenuStrip = ContextMenuStrip_meters
        parView1.FullRowSelect = True
        parView1.GridLines = True
        parView1.HideSelection = False
        parView1.Location = New Point(0, 0)
        ' parView1 and parView2 are the only parView or metView controls given a zero Margin.
        parView1.Margin = New Padding(0)
        parView1.Name = "parView1"
        parView1.OwnerDraw = True
        ' parView1 starts at 485 by 216. No columns are added to it here, unlike the seven views
        ' built with True.
        parView1.Size = New Size(485, 216)
        parView1.TabIndex = 0
        parView1.UseCompatibleStateImageBehavior = False
        ' With MultiSelect = False at most one item can be selected, so SelectedItems has 0 or 1
        ' entries. Code reading SelectedItems(0) only has to check that the count is above zero.
        parView1.MultiSelect = False
        ' 
        ' parView2
        ' 
        parView2.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        parView2.ContextMenuStrip = ContextMenuStrip_meters
        parView2.FullRowSelect = True
        parView2.GridLines = True
        parView2.HideSelection = False
        parView2.Location = New Point(0, 0)
        parView2.Margin = New Padding(0)
        parView2.Name = "parView2"
        parView2.OwnerDraw = True
        parView2.Size = New Size(492, 348)
        ' parView2 has TabIndex 5 and parView1 has 0, but they go into different containers (tb2
        ' and tb1), so the values are never compared.
        parView2.TabIndex = 5
        parView2.UseCompatibleStateImageBehavior = False
        parView2.MultiSelect = False
        ' 
        ' parView3
        ' 
        parView3.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        parView3.ContextMenuStrip = ContextMenuStrip_meters
        parView3.FullRowSelect = True
        parView3.GridLines = True
        parView3.HideSelection = False
        parView3.Location = New Point(0, 0)
        ' From parView3 on, no Margin is set, so these views keep the default margin. That is
        ' harmless for a control placed by Location.
        parView3.Name = "parView3"
        parView3.OwnerDraw = True
        parView3.Size = New Size(492, 327)
        parView3.TabIndex = 1
        parView3.UseCompatibleStateImageBehavior = False
        parView3.MultiSelect = False
        ' 
        ' parView4
        ' 
        parView4.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        parView4.ContextMenuStrip = ContextMenuStrip_meters
        parView4.FullRowSelect = True
        parView4.GridLines = True
        parView4.HideSelection = False
        parView4.Location = New Point(0, 0)
        parView4.Name = "parView4"
        parView4.OwnerDraw = True
        parView4.Size = New Size(475, 325)
        parView4.TabIndex = 1
        parView4.UseCompatibleStateImageBehavior = False
        parView4.MultiSelect = False
        ' 
        ' parView5
        ' 
        parView5.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        parView5.ContextMenuStrip = ContextMenuStrip_meters
        parView5.FullRowSelect = True
        parView5.GridLines = True
        parView5.HideSelection = False
        parView5.Location = New Point(0, 0)
        parView5.Name = "parView5"
        parView5.OwnerDraw = True
        parView5.Size = New Size(497, 328)
        parView5.TabIndex = 1
        parView5.UseCompatibleStateImageBehavior = False
        parView5.MultiSelect = False
        ' 
        ' parView6
        ' 
        parView6.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        parView6.ContextMenuStrip = ContextMenuStrip_meters
        parView6.FullRowSelect = True
        parView6.GridLines = True
        parView6.HideSelection = False
        parView6.Location = New Point(0, 0)
        parView6.Name = "parView6"
        parView6.OwnerDraw = True
        parView6.Size = New Size(530, 368)
        parView6.TabIndex = 1
        parView6.UseCompatibleStateImageBehavior = False
        parView6.MultiSelect = False
        ' 
        ' parView7
        ' 
        parView7.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        parView7.ContextMenuStrip = ContextMenuStrip_meters
        parView7.FullRowSelect = True
        parView7.GridLines = True
        parView7.HideSelection = False
        parView7.Location = New Point(0, 0)
        parView7.Name = "parView7"
        parView7.OwnerDraw = True
        parView7.Size = New Size(535, 358)
        parView7.TabIndex = 1
        parView7.UseCompatibleStateImageBehavior = False
        parView7.MultiSelect = False
        ' 
        ' parView8
        ' 
        parView8.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        parView8.ContextMenuStrip = ContextMenuStrip_meters
        parView8.FullRowSelect = True
        parView8.GridLines = True
        parView8.HideSelection = False
        parView8.Location = New Point(0, 0)
        parView8.Name = "parView8"
        parView8.OwnerDraw = True
        parView8.Size = New Size(493, 302)
        parView8.TabIndex = 1
        parView8.UseCompatibleStateImageBehavior = False
        parView8.MultiSelect = False
        ' 
        ' parView9
        ' 
        parView9.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        parView9.ContextMenuStrip = ContextMenuStrip_meters
        parView9.FullRowSelect = True
        parView9.GridLines = True
        parView9.HideSelection = False
        parView9.Location = New Point(0, 0)
        parView9.Name = "parView9"
        parView9.OwnerDraw = True
        parView9.Size = New Size(517, 352)
        parView9.TabIndex = 1
        parView9.UseCompatibleStateImageBehavior = False
        parView9.MultiSelect = False
        ' 
        ' parView10
        ' 
        parView10.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        parView10.ContextMenuStrip = ContextMenuStrip_meters
        parView10.FullRowSelect = True
        parView10.GridLines = True
        parView10.HideSelection = False
        parView10.Location = New Point(0, 0)
        parView10.Name = "parView10"
        parView10.OwnerDraw = True
        parView10.Size = New Size(506, 353)
        parView10.TabIndex = 1
        parView10.UseCompatibleStateImageBehavior = False
        parView10.MultiSelect = False
        ' 
        ' parView11
        ' 
        parView11.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        parView11.ContextMenuStrip = ContextMenuStrip_meters
        parView11.FullRowSelect = True
        parView11.GridLines = True
        parView11.HideSelection = False
        parView11.Location = New Point(0, 0)
        parView11.Name = "parView11"
        parView11.OwnerDraw = True
        parView11.Size = New Size(516, 347)
        ' From parView11 onward TabIndex is 2 instead of 1. The value only orders parView11 among
        ' any siblings in tb11.
        parView11.TabIndex = 2
        parView11.UseCompatibleStateImageBehavior = False
        parView11.MultiSelect = False
        ' 
        ' parView12
        ' 
        parView12.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        parView12.ContextMenuStrip = ContextMenuStrip_meters
        parView12.FullRowSelect = True
        parView12.GridLines = True
        parView12.HideSelection = False
        parView12.Location = New Point(0, 0)
        parView12.Name = "parView12"
        parView12.OwnerDraw = True
        parView12.Size = New Size(527, 365)
        parView12.TabIndex = 2
        parView12.UseCompatibleStateImageBehavior = False
        parView12.MultiSelect = False
        ' 
        ' parView13
        ' 
        parView13.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        parView13.ContextMenuStrip = ContextMenuStrip_meters
        parView13.FullRowSelect = True
        parView13.GridLines = True
        parView13.HideSelection = False
        parView13.Location = New Point(0, 0)
        parView13.Name = "parView13"
        parView13.OwnerDraw = True
        parView13.Size = New Size(493, 326)
        parView13.TabIndex = 2
        parView13.UseCompatibleStateImageBehavior = False
        parView13.MultiSelect = False
        ' 
        ' parView14
        ' 
        parView14.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        parView14.ContextMenuStrip = ContextMenuStrip_meters
        parView14.FullRowSelect = True
        parView14.GridLines = True
        parView14.HideSelection = False
        parView14.Location = New Point(0, 0)
        parView14.Name = "parView14"
        parView14.OwnerDraw = True
        parView14.Size = New Size(515, 352)
        parView14.TabIndex = 2
        parView14.UseCompatibleStateImageBehavior = False
        parView14.MultiSelect = False
        ' 
        ' parView15
        ' 
        parView15.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        parView15.ContextMenuStrip = ContextMenuStrip_meters
        parView15.FullRowSelect = True
        parView15.GridLines = True
        parView15.HideSelection = False
        parView15.Location = New Point(0, 0)
        parView15.Name = "parView15"
        parView15.OwnerDraw = True
        parView15.Size = New Size(495, 344)
        parView15.TabIndex = 2
        parView15.UseCompatibleStateImageBehavior = False
        parView15.MultiSelect = False
        ' 
        ' parView16
        ' 
        parView16.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        parView16.ContextMenuStrip = ContextMenuStrip_meters
        parView16.FullRowSelect = True
        parView16.GridLines = True
        parView16.HideSelection = False
        parView16.Location = New Point(0, 0)
        parView16.Name = "parView16"
        parView16.OwnerDraw = True
        parView16.Size = New Size(451, 322)
        parView16.TabIndex = 2
        parView16.UseCompatibleStateImageBehavior = False
        parView16.MultiSelect = False
        ' 
        ' parView17
        ' 
        parView17.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        parView17.ContextMenuStrip = ContextMenuStrip_meters
        parView17.FullRowSelect = True
        parView17.GridLines = True
        parView17.HideSelection = False
        parView17.Location = New Point(0, 0)
        parView17.Name = "parView17"
        parView17.OwnerDraw = True
        parView17.Size = New Size(509, 353)
        parView17.TabIndex = 2
        parView17.UseCompatibleStateImageBehavior = False
        parView17.MultiSelect = False
        ' 
        ' parView18
        ' 
        parView18.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        parView18.ContextMenuStrip = ContextMenuStrip_meters
        parView18.FullRowSelect = True
        parView18.GridLines = True
        parView18.HideSelection = False
        parView18.Location = New Point(0, 0)
        parView18.Name = "parView18"
        parView18.OwnerDraw = True
        parView18.Size = New Size(452, 302)
        parView18.TabIndex = 2
        parView18.UseCompatibleStateImageBehavior = False
        parView18.MultiSelect = False
        ' 
        ' parView19
        ' 
        parView19.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        parView19.ContextMenuStrip = ContextMenuStrip_meters
        parView19.FullRowSelect = True
        parView19.GridLines = True
        parView19.HideSelection = False
        parView19.Location = New Point(0, 0)
        parView19.Name = "parView19"
        parView19.OwnerDraw = True
        parView19.Size = New Size(453, 249)
        parView19.TabIndex = 2
        parView19.UseCompatibleStateImageBehavior = False
        parView19.MultiSelect = False
        ' 
        ' parView20
        ' 
        parView20.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        parView20.ContextMenuStrip = ContextMenuStrip_meters
        parView20.FullRowSelect = True
        parView20.GridLines = True
        parView20.HideSelection = False
        parView20.Location = New Point(0, 0)
        parView20.Name = "parView20"
        parView20.OwnerDraw = True
        ' parView20 has the smallest starting size of the parView controls, 373 by 202. Because it
        ' is anchored, it still grows with tb20.
        parView20.Size = New Size(373, 202)
        parView20.TabIndex = 2
        parView20.UseCompatibleStateImageBehavior = False
        parView20.MultiSelect = False
        ' 
        ' metView1
        ' 
        metView1.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        ' metView1 follows the parView pattern without a Margin setting. No metView control sets
        ' Margin.
        metView1.ContextMenuStrip = ContextMenuStrip_meters
        metView1.FullRowSelect = True
        metView1.GridLines = True
        metView1.HideSelection = False
        metView1.Location = New Point(0, 0)
        metView1.Name = "metView1"
        metView1.OwnerDraw = True
        metView1.Size = New Size(464, 197)
        metView1.TabIndex = 0
        metView1.UseCompatibleStateImageBehavior = False
        metView1.MultiSelect = False
        ' 
        ' metView2
        ' 
        metView2.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        metView2.ContextMenuStrip = ContextMenuStrip_meters
        metView2.FullRowSelect = True
        metView2.GridLines = True
        metView2.HideSelection = False
        metView2.Location = New Point(0, 0)
        metView2.Name = "metView2"
        metView2.OwnerDraw = True
        ' metView2 repeats parView2's TabIndex of 5 while every other metView uses 0, 1 or 2. It
        ' is added to tb22, separate from parView2's container.
        metView2.Size = New Size(502, 348)
        metView2.TabIndex = 5
        metView2.UseCompatibleStateImageBehavior = False
        metView2.MultiSelect = False
        ' 
        ' metView3
        ' 
        metView3.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        metView3.ContextMenuStrip = ContextMenuStrip_meters
        metView3.FullRowSelect = True
        metView3.GridLines = True
        metView3.HideSelection = False
        metView3.Location = New Point(0, 0)
        metView3.Name = "metView3"
        metView3.OwnerDraw = True
        metView3.Size = New Size(503, 341)
        metView3.TabIndex = 1
        metView3.UseCompatibleStateImageBehavior = False
        metView3.MultiSelect = False
        ' 
        ' metView4
        ' 
        metView4.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        metView4.ContextMenuStrip = ContextMenuStrip_meters
        metView4.FullRowSelect = True
        metView4.GridLines = True
        metView4.HideSelection = False
        metView4.Location = New Point(0, 0)
        metView4.Name = "metView4"
        metView4.OwnerDraw = True
        metView4.Size = New Size(490, 346)
        metView4.TabIndex = 1
        metView4.UseCompatibleStateImageBehavior = False
        metView4.MultiSelect = False
        ' 
        ' metView5
        ' 
        metView5.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        metView5.ContextMenuStrip = ContextMenuStrip_meters
        metView5.FullRowSelect = True
        metView5.GridLines = True
        metView5.HideSelection = False
        metView5.Location = New Point(0, 0)
        metView5.Name = "metView5"
        metView5.OwnerDraw = True
        metView5.Size = New Size(496, 314)
        metView5.TabIndex = 1
        metView5.UseCompatibleStateImageBehavior = False
        metView5.MultiSelect = False
        ' 
        ' metView6
        ' 
        metView6.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        metView6.ContextMenuStrip = ContextMenuStrip_meters
        metView6.FullRowSelect = True
        metView6.GridLines = True
        metView6.HideSelection = False
        metView6.Location = New Point(0, 0)
        metView6.Name = "metView6"
        metView6.OwnerDraw = True
        metView6.Size = New Size(457, 319)
        metView6.TabIndex = 1
        metView6.UseCompatibleStateImageBehavior = False
        metView6.MultiSelect = False
        ' 
        ' metView7
        ' 
        metView7.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        metView7.ContextMenuStrip = ContextMenuStrip_meters
        metView7.FullRowSelect = True
        metView7.GridLines = True
        metView7.HideSelection = False
        metView7.Location = New Point(0, 0)
        metView7.Name = "metView7"
        metView7.OwnerDraw = True
        metView7.Size = New Size(487, 309)
        metView7.TabIndex = 1
        metView7.UseCompatibleStateImageBehavior = False
        metView7.MultiSelect = False
        ' 
        ' metView8
        ' 
        metView8.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        metView8.ContextMenuStrip = ContextMenuStrip_meters
        metView8.FullRowSelect = True
        metView8.GridLines = True
        metView8.HideSelection = False
        metView8.Location = New Point(0, 0)
        metView8.Name = "metView8"
        metView8.OwnerDraw = True
        metView8.Size = New Size(481, 324)
        metView8.TabIndex = 1
        metView8.UseCompatibleStateImageBehavior = False
        metView8.MultiSelect = False
        ' 
        ' metView9
        ' 
        metView9.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        metView9.ContextMenuStrip = ContextMenuStrip_meters
        metView9.FullRowSelect = True
        metView9.GridLines = True
        metView9.HideSelection = False
        metView9.Location = New Point(0, 0)
        metView9.Name = "metView9"
        metView9.OwnerDraw = True
        ' metView9 starts at 415 by 273, the smallest of the metView controls. Anchoring sizes it
        ' to tb29 from there.
        metView9.Size = New Size(415, 273)
        metView9.TabIndex = 1
        metView9.UseCompatibleStateImageBehavior = False
        metView9.MultiSelect = False
        ' 
        ' metView10
        ' 
        metView10.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        metView10.ContextMenuStrip = ContextMenuStrip_meters
        metView10.FullRowSelect = True
        metView10.GridLines = True
        metView10.HideSelection = False
        metView10.Location = New Point(0, 0)
        metView10.Name = "metView10"
        metView10.OwnerDraw = True
        metView10.Size = New Size(439, 264)
        metView10.TabIndex = 1
        metView10.UseCompatibleStateImageBehavior = False
        metView10.MultiSelect = False
        ' 
        ' metView11
        ' 
        metView11.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        metView11.ContextMenuStrip = ContextMenuStrip_meters
        metView11.FullRowSelect = True
        metView11.GridLines = True
        metView11.HideSelection = False
        metView11.Location = New Point(0, 0)
        metView11.Name = "metView11"
        metView11.OwnerDraw = True
        metView11.Size = New Size(469, 314)
        metView11.TabIndex = 2
        metView11.UseCompatibleStateImageBehavior = False
        metView11.MultiSelect = False
        ' 
        ' metView12
        ' 
        metView12.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        metView12.ContextMenuStrip = ContextMenuStrip_meters
        metView12.FullRowSelect = True
        metView12.GridLines = True
        metView12.HideSelection = False
        metView12.Location = New Point(0, 0)
        metView12.Name = "metView12"
        metView12.OwnerDraw = True
        metView12.Size = New Size(511, 340)
        metView12.TabIndex = 2
        metView12.UseCompatibleStateImageBehavior = False
        metView12.MultiSelect = False
        ' 
        ' metView13
        ' 
        metView13.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        metView13.ContextMenuStrip = ContextMenuStrip_meters
        metView13.FullRowSelect = True
        metView13.GridLines = True
        metView13.HideSelection = False
        metView13.Location = New Point(0, 0)
        metView13.Name = "metView13"
        metView13.OwnerDraw = True
        metView13.Size = New Size(487, 307)
        metView13.TabIndex = 2
        metView13.UseCompatibleStateImageBehavior = False
        metView13.MultiSelect = False
        ' 
        ' metView14
        ' 
        metView14.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        metView14.ContextMenuStrip = ContextMenuStrip_meters
        metView14.FullRowSelect = True
        metView14.GridLines = True
        metView14.HideSelection = False
        metView14.Location = New Point(0, 0)
        metView14.Name = "metView14"
        metView14.OwnerDraw = True
        metView14.Size = New Size(499, 306)
        metView14.TabIndex = 2
        metView14.UseCompatibleStateImageBehavior = False
        metView14.MultiSelect = False
        ' 
        ' metView15
        ' 
        metView15.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        metView15.ContextMenuStrip = ContextMenuStrip_meters
        metView15.FullRowSelect = True
        metView15.GridLines = True
        metView15.HideSelection = False
        metView15.Location = New Point(0, 0)
        metView15.Name = "metView15"
        metView15.OwnerDraw = True
        metView15.Size = New Size(481, 324)
        metView15.TabIndex = 2
        metView15.UseCompatibleStateImageBehavior = False
        metView15.MultiSelect = False
        ' 
        ' metView16
        ' 
        metView16.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        metView16.ContextMenuStrip = ContextMenuStrip_meters
        metView16.FullRowSelect = True
        metView16.GridLines = True
        metView16.HideSelection = False
        metView16.Location = New Point(0, 0)
        metView16.Name = "metView16"
        metView16.OwnerDraw = True
        metView16.Size = New Size(481, 333)
        metView16.TabIndex = 2
        metView16.UseCompatibleStateImageBehavior = False
        metView16.MultiSelect = False
        ' 
        ' metView17
        ' 
        metView17.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        metView17.ContextMenuStrip = ContextMenuStrip_meters
        metView17.FullRowSelect = True
        metView17.GridLines = True
        metView17.HideSelection = False
        metView17.Location = New Point(0, 0)
        metView17.Name = "metView17"
        metView17.OwnerDraw = True
        metView17.Size = New Size(508, 339)
        metView17.TabIndex = 2
        metView17.UseCompatibleStateImageBehavior = False
        metView17.MultiSelect = False
        ' 
        ' metView18
        ' 
        metView18.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        metView18.ContextMenuStrip = ContextMenuStrip_meters
        metView18.FullRowSelect = True
        metView18.GridLines = True
        metView18.HideSelection = False
        metView18.Location = New Point(0, 0)
        metView18.Name = "metView18"
        metView18.OwnerDraw = True
        metView18.Size = New Size(478, 301)
        metView18.TabIndex = 2
        metView18.UseCompatibleStateImageBehavior = False
        metView18.MultiSelect = False
        ' 
        ' metView19
        ' 
        metView19.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        metView19.ContextMenuStrip = ContextMenuStrip_meters
        metView19.FullRowSelect = True
        metView19.GridLines = True
        metView19.HideSelection = False
        metView19.Location = New Point(0, 0)
        metView19.Name = "metView19"
        metView19.OwnerDraw = True
        metView19.Size = New Size(479, 290)
        metView19.TabIndex = 2
        metView19.UseCompatibleStateImageBehavior = False
        metView19.MultiSelect = False
        ' 
        ' metView20
        ' 
        metView20.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        ' metView20 is the last view given the shared menu. It is placed in tb40, the
        ' highest-numbered container this method fills.
        metView20.ContextMenuStrip = ContextMenuStrip_meters
        metView20.FullRowSelect = True
        metView20.GridLines = True
        metView20.HideSelection = False
        metView20.Location = New Point(0, 0)
        metView20.Name = "metView20"
        metView20.OwnerDraw = True
        metView20.Size = New Size(460, 307)
        metView20.TabIndex = 2
        metView20.UseCompatibleStateImageBehavior = False
        metView20.MultiSelect = False
        ' 
        ' _tagViewFaults
        ' 
        _tagViewFaults.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        ' _tagViewFaults gets no ContextMenuStrip in this method, unlike the parView and metView
        ' controls it otherwise matches.
        _tagViewFaults.FullRowSelect = True
        _tagViewFaults.GridLines = True
        _tagViewFaults.HideSelection = False
        _tagViewFaults.Location = New Point(0, 0)
        _tagViewFaults.Name = "_tagViewFaults"
        _tagViewFaults.OwnerDraw = True
        _tagViewFaults.Size = New Size(504, 307)
        _tagViewFaults.TabIndex = 1
        _tagViewFaults.UseCompatibleStateImageBehavior = False
        ' Single selection, as on every view built with False, so at most one item in this view
        ' can be selected at a time.
        _tagViewFaults.MultiSelect = False
        ' 
        ' _tagViewEvents
        ' 
        _tagViewEvents.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        ' _tagViewEvents is set up the same way as _tagViewFaults, with no ContextMenuStrip and
        ' single selection. Its TabIndex is 0 where _tagViewFaults has 1, but each goes into its
        ' own container.
        _tagViewEvents.FullRowSelect = True
        _tagViewEvents.GridLines = True
        _tagViewEvents.HideSelection = False
        _tagViewEvents.Location = New Point(0, 0)
        _tagViewEvents.Name = "_tagViewEvents"
        _tagViewEvents.OwnerDraw = True
        _tagViewEvents.Size = New Size(470, 292)
        _tagViewEvents.TabIndex = 0
        _tagViewEvents.UseCompatibleStateImageBehavior = False
        _tagViewEvents.MultiSelect = False
        ' 
        ' TbPhaseA
        ' 
        TbPhaseA.Controls.Add(ListViewA)
        ' 
        ' TbPhaseB
        ' 
        TbPhaseB.Controls.Add(ListViewB)
        ' 
        ' TbPhaseC
        ' 
        TbPhaseC.Controls.Add(ListViewC)
        ' 
        ' TabFaultsA
        ' 
        TabFaultsA.Controls.Add(ListFaultsA)
        ' 
        ' TabFaultsB
        ' 
        TabFaultsB.Controls.Add(ListFaultsB)
        ' 
        ' TabFaultsC
        ' 
        TabFaultsC.Controls.Add(ListFaultsC)
        ' 
        ' TabLayout
        ' 
        TabLayout.Controls.Add(ListViewLayout)
        ' 
        ' tb1
        ' 
        tb1.Controls.Add(parView1)
        ' 
        ' tb2
        ' 
        tb2.Controls.Add(parView2)
        ' 
        ' tb3
        ' 
        tb3.Controls.Add(parView3)
        ' 
        ' tb4
        ' 
        tb4.Controls.Add(parView4)
        ' 
        ' tb5
        ' 
        tb5.Controls.Add(parView5)
        ' 
        ' tb6
        ' 
        tb6.Controls.Add(parView6)
        ' 
        ' tb7
        ' 
        tb7.Controls.Add(parView7)
        ' 
        ' tb8
        ' 
        tb8.Controls.Add(parView8)
        ' 
        ' tb9
        ' 
        tb9.Controls.Add(parView9)
        ' 
        ' tb10
        ' 
        tb10.Controls.Add(parView10)
        ' 
        ' tb11
        ' 
        tb11.Controls.Add(parView11)
        ' 
        ' tb12
        ' 
        tb12.Controls.Add(parView12)
        ' 
        ' tb13
        ' 
        tb13.Controls.Add(parView13)
        ' 
        ' tb14
        ' 
        tb14.Controls.Add(parView14)
        ' 
        ' tb15
        ' 
        tb15.Controls.Add(parView15)
        ' 
        ' tb16
        ' 
        tb16.Controls.Add(parView16)
        ' 
        ' tb17
        ' 
        tb17.Controls.Add(parView17)
        ' 
        ' tb18
        ' 
        tb18.Controls.Add(parView18)
        ' 
        ' tb19
        ' 
        tb19.Controls.Add(parView19)
        ' 
        ' tb20
        ' 
        tb20.Controls.Add(parView20)
        ' 
        ' tb21
        ' 
        tb21.Controls.Add(metView1)
        ' 
        ' tb22
        ' 
        tb22.Controls.Add(metView2)
        ' 
        ' tb23
        ' 
        tb23.Controls.Add(metView3)
        ' 
        ' tb24
        ' 
        tb24.Controls.Add(metView4)
        ' 
        ' tb25
        ' 
        tb25.Controls.Add(metView5)
        ' 
        ' tb26
        ' 
        tb26.Controls.Add(metView6)
        ' 
        ' tb27
        ' 
        tb27.Controls.Add(metView7)
        ' 
        ' tb28
        ' 
        tb28.Controls.Add(metView8)
        ' 
        ' tb29
        ' 
        tb29.Controls.Add(metView9)
        ' 
        ' tb30
        ' 
        tb30.Controls.Add(metView10)
        ' 
        ' tb31
        ' 
        tb31.Controls.Add(metView11)
        ' 
        ' tb32
        ' 
        tb32.Controls.Add(metView12)
        ' 
        ' tb33
        ' 
        tb33.Controls.Add(metView13)
        ' 
        ' tb34
        ' 
        tb34.Controls.Add(metView14)
        ' 
        ' tb35
        ' 
        tb35.Controls.Add(metView15)
        ' 
        ' tb36
        ' 
        tb36.Controls.Add(metView16)
        ' 
        ' tb37
        ' 
        tb37.Controls.Add(metView17)
        ' 
        ' tb38
        ' 
        tb38.Controls.Add(metView18)
        ' 
        ' tb39
        ' 
        tb39.Controls.Add(metView19)
        ' 
        ' tb40
        ' 
        tb40.Controls.Add(metView20)
        ' 
        ' tbFaultLog
        ' 
        tbFaultLog.Controls.Add(_tagViewFaults)
        ' 
        ' tbEventLog
        ' 
        tbEventLog.Controls.Add(_tagViewEvents)
        ' resumeListLayouts closes the pair opened by suspendListLayouts. It runs only after every
        ' Controls.Add, so all forty-nine views are already inside their containers when it is
        ' called. Moving it earlier would leave the parenting steps, or any property setting
        ' placed after it, outside the pair.
        resumeListLayouts()
    End Sub
#End Region
End Class
