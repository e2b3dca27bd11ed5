' Exercises the samples explorer's grid samples through their real controls and then checks the
' grid settings that result. Most samples are opened from a fresh explorer by OpenSample, which is
' handed a list and must leave it empty. frmPrintDemo, frmSummaries52 and frmFilters are created
' and shown directly instead. Small shared helpers select tabs, pick combo rows, fetch controls by
' field name and replay mouse input, so each test reads as a series of user actions. Every test
' disposes the explorer or form it created in a Finally block, so no window outlives the test,
' even when an assertion fails.
Imports System.Drawing
Imports System.IO
Imports System.Linq
Imports System.Reflection
Imports System.Windows.Forms
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinTree
Imports SamplesExplorer
Imports Xunit

' frm52MiscFeatures, opened from the explorer's tree as the program opens it.
Public Class FormsCTests

    ''' <summary>
    ''' Every frm52MiscFeatures test starts here. The assertion that the list is still empty makes
    ''' opening fail the test if OpenSample put any string into it.
    ''' </summary>
    Private Shared Function Open52(ByVal explorer As frmMain) As frm52MiscFeatures
        Dim shown As New List(Of String)
        Dim form As frm52MiscFeatures = OpenSample(Of frm52MiscFeatures)(explorer, "MiscFeatures52", shown)
        Assert.Empty(shown)
        Return form
    End Function

    Private Shared Sub SelectTab(ByVal form As frm52MiscFeatures, ByVal key As String)
        Dim tabs As UltraTabControl = Field(Of UltraTabControl)(form, "tabControl")
        ' The lookup is by tab key, so a key that isn't in the Tabs collection fails here, before
        ' any check runs.
        tabs.SelectedTab = tabs.Tabs(key)
        ' Pumps pending window messages so that any work the tab switch posted has run before the
        ' caller inspects the form.
        Application.DoEvents()
    End Sub

    ''' <summary>Picks the combo's row whose text is the name (as the user picks it from the list).</summary>
    Private Shared Sub Pick(ByVal form As frm52MiscFeatures, ByVal combo As String, ByVal name As String)
        Dim cmb As UltraCombo = Field(Of UltraCombo)(form, combo)
        ' First throws when no row's bound object gives this text, so a misspelt name fails the
        ' test with an exception instead of leaving the old selection in place. Setting
        ' SelectedRow is what runs the form's own selection handling, just as a pick from the list
        ' does.
        cmb.SelectedRow = cmb.Rows.Cast(Of UltraGridRow)().First(Function(r) r.ListObject.ToString() = name)
    End Sub

    Private Shared Function Grid(ByVal form As frm52MiscFeatures) As UltraGrid
        ' The grid is one instance that all tabs share, so tests keep this reference across tab
        ' switches and see each tab's layout applied to it.
        Return Field(Of UltraGrid)(form, "grid")
    End Function

    ' frm52MiscFeatures: each tab puts its own panel, code snippet and explanation up.
    <Fact>
    Public Sub MiscFeatures52_EachTabShowsItsPanelSnippetAndExplanation()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frm52MiscFeatures = Open52(explorer)
            ' The group box's Panel is where the selected tab's own panel is hosted.
            Dim panel As Control = Field(Of Infragistics.Win.Misc.UltraExpandableGroupBox)(form, "grpBoxControlPanel").Panel
            ' The loop covers 14 tab keys. Each switch must leave exactly one child in the control
            ' panel and text in both labels, so a tab that stacks its panel on the previous one,
            ' or leaves a label blank, fails.
            For Each key As String In New String() {"doubleClickEvents", "hideTheCaption", "buttonStyleProperty", "editAndSelectText", "SpecialRowSeparator", "headerAndRowSelectorStyles", "indentationOptions", "wrapHeaderText", "groupByBreakBehavior", "expansionOptions", "logicalOperator", "rowNumbers", "columnMovingAndSpanResizing", "AutoFit_ExtendLastColumn"}
                SelectTab(form, key)
                Assert.Equal(1, panel.Controls.Count)
                Assert.NotEqual("", Field(Of Control)(form, "lblCodeSnippet").Text)
                Assert.NotEqual("", Field(Of Control)(form, "lblExplanation").Text)
            Next
            SelectTab(form, "wrapHeaderText")
            ' Same checks the exact panel instance, not just a matching type.
            Assert.Same(Field(Of Panel)(form, "pnlWrapHeaderText"), panel.Controls(0))
            Assert.Equal("grid.DisplayLayout.Override.WrapHeaderText = DefaultableBoolean.True", Field(Of Control)(form, "lblCodeSnippet").Text)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frm52MiscFeatures: double-click events of cells, rows and headers are logged on their tab only; Clear Log empties the log.
    <Fact>
    Public Sub MiscFeatures52_DoubleClickEventsLog()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frm52MiscFeatures = Open52(explorer)
            Dim log As ListBox = Field(Of ListBox)(form, "lstDoubleClickEvents_Log")
            Dim g As UltraGrid = Grid(form)
            SelectTab(form, "doubleClickEvents")
            Assert.Equal(DefaultableBoolean.True, g.DisplayLayout.Override.RowSelectors)
            Assert.Equal(HeaderClickAction.Select, g.DisplayLayout.Override.HeaderClickAction)
            ' A double click on a cell of the second row raises the cell's and the row's events.
            Dim rect As Rectangle = g.Rows(1).Cells("fname").GetUIElement(Nothing, Nothing).Rect
            ' The event is aimed 2 pixels inside the cell's top-left corner, so the hit test lands
            ' in the cell. For example, a cell at (120,40) gets the double click at (122,42).
            Invoke(g, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, rect.X + 2, rect.Y + 2, 0))
            ' The header event is raised by calling the form's handler directly with prepared
            ' arguments rather than by locating the header on screen.
            Invoke(form, "grid_DoubleClickHeader", g, New DoubleClickHeaderEventArgs With {.Header = g.DisplayLayout.Bands(0).Columns("lname").Header})
            ' The cell double click alone adds two entries, one for the cell and one for its row,
            ' and the header adds the third. The order is cell, row, header.
            Assert.Equal(3, log.Items.Count)
            Assert.Equal("Double-clicked cell: " & g.Rows(1).Cells("fname").Text, log.Items(0))
            ' Row 1 is the index of the second row, the one that was double-clicked.
            Assert.Equal("Double-clicked row 1 in its CellArea", log.Items(1))
            Assert.Equal("Double-clicked header: lname", log.Items(2))
            ' Index 2 is the last entry, so the log keeps its newest line selected.
            Assert.Equal(2, log.SelectedIndex)
            Field(Of Button)(form, "btnDoubleClickEvents_ClearLog").PerformClick()
            Assert.Empty(log.Items)
            SelectTab(form, "wrapHeaderText")
            ' On another tab the same handler logs nothing, so the handler checks which tab is
            ' active and doesn't just append.
            Invoke(form, "grid_DoubleClickCell", g, New DoubleClickCellEventArgs With {.Cell = g.Rows(0).Cells("fname")})
            Assert.Empty(log.Items)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frm52MiscFeatures: the wrap header text tab narrows the first column under a long caption; the box wraps or not.
    <Fact>
    Public Sub MiscFeatures52_WrapHeaderText()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frm52MiscFeatures = Open52(explorer)
            Dim g As UltraGrid = Grid(form)
            Dim box As Infragistics.Win.UltraWinEditors.UltraCheckEditor = Field(Of Infragistics.Win.UltraWinEditors.UltraCheckEditor)(form, "chkWrapHeaderText_Wrapped")
            SelectTab(form, "wrapHeaderText")
            ' The first column is narrowed to 80 pixels while the long resource caption sits over
            ' it, so the caption needs wrapping to fit.
            Assert.Equal(80, g.DisplayLayout.Bands(0).Columns(0).Width)
            Assert.Equal(Global.My.Resources.Resources.Frm52MiscFeatures_CustomIdentifier, g.DisplayLayout.Bands(0).Columns(0).Header.Caption)
            ' The expected override value is derived from the box: checked gives
            ' DefaultableBoolean.True, unchecked gives False.
            Dim before As DefaultableBoolean = If(box.Checked, DefaultableBoolean.True, DefaultableBoolean.False)
            Assert.Equal(before, g.DisplayLayout.Override.WrapHeaderText)
            ' Toggling guarantees a change whatever the box's starting state, so the override must
            ' move away from the value it had.
            box.Checked = Not box.Checked
            Assert.NotEqual(before, g.DisplayLayout.Override.WrapHeaderText)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frm52MiscFeatures: button style tab: the name columns get buttons; the style combo sets the grid's button style.
    <Fact>
    Public Sub MiscFeatures52_ButtonStyle()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frm52MiscFeatures = Open52(explorer)
            Dim g As UltraGrid = Grid(form)
            SelectTab(form, "buttonStyleProperty")
            Assert.Equal(Infragistics.Win.UltraWinGrid.ColumnStyle.Button, g.DisplayLayout.Bands(0).Columns("fname").Style)
            Assert.Equal(Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always, g.DisplayLayout.Bands(0).Columns("fname").ButtonDisplayStyle)
            Assert.Equal(Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnMouseEnter, g.DisplayLayout.Bands(0).Columns("lname").ButtonDisplayStyle)
            ' The add-new box is part of this tab's setup and must be shown.
            Assert.False(g.DisplayLayout.AddNewBox.Hidden)
            Pick(form, "cmbButtonStyleProperty_Styles", "Flat")
            Assert.Equal(UIElementButtonStyle.Flat, g.DisplayLayout.Override.ButtonStyle)
            ' Another tab starts again from the layout saved at load: the style set here doesn't carry over.
            SelectTab(form, "logicalOperator")
            ' Default here shows that switching tabs reloads the layout saved at load, rather than
            ' keeping the previous tab's settings.
            Assert.Equal(UIElementButtonStyle.Default, g.DisplayLayout.Override.ButtonStyle)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frm52MiscFeatures: logical operator tab: filtering is on; the combo (Or first) sets both bands' operator.
    <Fact>
    Public Sub MiscFeatures52_LogicalOperator()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frm52MiscFeatures = Open52(explorer)
            Dim g As UltraGrid = Grid(form)
            SelectTab(form, "logicalOperator")
            Assert.Equal(DefaultableBoolean.True, g.DisplayLayout.Override.AllowRowFiltering)
            ' Or is the starting operator on this tab. Picking And therefore changes it.
            Assert.Equal(FilterLogicalOperator.Or, g.DisplayLayout.Bands(0).ColumnFilters.LogicalOperator)
            Pick(form, "cmbLogicalOperator_LogicalOp", "And")
            Assert.Equal(FilterLogicalOperator.And, g.DisplayLayout.Bands(0).ColumnFilters.LogicalOperator)
            ' Band 1 is checked too, because the combo's handler sets the operator on both bands,
            ' not only the first.
            Assert.Equal(FilterLogicalOperator.And, g.DisplayLayout.Bands(1).ColumnFilters.LogicalOperator)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frm52MiscFeatures: header and row selector style combos, expansion options, caption visibility, cell click action, row layout moving and span sizing.
    <Fact>
    Public Sub MiscFeatures52_StyleAndBehaviourCombos()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frm52MiscFeatures = Open52(explorer)
            ' The tabs below are all read through this one reference. The test therefore relies on
            ' tab switches updating this same override object rather than replacing it.
            Dim o As UltraGridOverride = Grid(form).DisplayLayout.Override
            SelectTab(form, "headerAndRowSelectorStyles")
            Pick(form, "cmbHeaderAndRowSelectorStyles_HeaderStyle", "WindowsXPCommand")
            Pick(form, "cmbHeaderAndRowSelectorStyles_RowSelectorStyle", "XPThemed")
            Assert.Equal(HeaderStyle.WindowsXPCommand, o.HeaderStyle)
            Assert.Equal(HeaderStyle.XPThemed, o.RowSelectorStyle)
            SelectTab(form, "expansionOptions")
            Pick(form, "cmbGroupByRowExpansionOptions_ExpansionStyle", "DoubleClick")
            Pick(form, "cmbGroupByRowExpansionOptions_InitialExpansionState", "Expanded")
            Assert.Equal(GroupByRowExpansionStyle.DoubleClick, o.GroupByRowExpansionStyle)
            Assert.Equal(GroupByRowInitialExpansionState.Expanded, o.GroupByRowInitialExpansionState)
            SelectTab(form, "hideTheCaption")
            ' On this tab the grid's Text is the caption from the resources, so there is a caption
            ' to hide.
            Assert.Equal(Global.My.Resources.Resources.Frm52MiscFeatures_HideTheCaption, Grid(form).Text)
            Pick(form, "cmbHideTheCaption_Value", "False")
            ' Picking "False" in the value combo becomes DefaultableBoolean.False on
            ' CaptionVisible.
            Assert.Equal(DefaultableBoolean.False, Grid(form).DisplayLayout.CaptionVisible)
            SelectTab(form, "editAndSelectText")
            Pick(form, "cmbEditAndSelectText_CellClickAction", "EditAndSelectText")
            Assert.Equal(Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText, o.CellClickAction)
            SelectTab(form, "columnMovingAndSpanResizing")
            ' Row layout mode must be on for the column-moving and span-sizing settings below to
            ' apply.
            Assert.True(Grid(form).DisplayLayout.Bands(0).UseRowLayout)
            Pick(form, "cmbColumnMovingAndSpanResizing_ColumnMoving", "AllowOriginYChange")
            Pick(form, "cmbColumnMovingAndSpanResizing_CellSpanSizing", "AllowAll")
            Pick(form, "cmbColumnMovingAndSpanResizing_LabelSpanSizing", "AllowSpanXChange")
            Assert.Equal(Infragistics.Win.Layout.GridBagLayoutAllowMoving.AllowOriginYChange, o.AllowRowLayoutColMoving)
            Assert.Equal(Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing.AllowAll, o.AllowRowLayoutCellSpanSizing)
            Assert.Equal(Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing.AllowSpanXChange, o.AllowRowLayoutLabelSpanSizing)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frm52MiscFeatures: row numbers tab: the number style combo and the width track bar.
    <Fact>
    Public Sub MiscFeatures52_RowNumbers()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frm52MiscFeatures = Open52(explorer)
            Dim o As UltraGridOverride = Grid(form).DisplayLayout.Override
            SelectTab(form, "rowNumbers")
            Pick(form, "cmbRowNumbers_RowSelectorNumberStyle", "RowIndex")
            Assert.Equal(RowSelectorNumberStyle.RowIndex, o.RowSelectorNumberStyle)
            Dim track As TrackBar = Field(Of TrackBar)(form, "trkRowNumbers_RowSelectorWidth")
            ' The track bar jumps to the opposite end, so its value always changes and the handler
            ' always runs. For example, with range 0 to 20, a value of 20 becomes 0 and any other
            ' value becomes 20.
            track.Value = If(track.Value = track.Maximum, track.Minimum, track.Maximum)
            ' The row selector width must follow the track bar's value exactly, with no scaling.
            Assert.Equal(track.Value, o.RowSelectorWidth)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frm52MiscFeatures: group-by break behaviour: the grid groups by first contact; the combo sets its group-by mode.
    <Fact>
    Public Sub MiscFeatures52_GroupByBreakBehaviour()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frm52MiscFeatures = Open52(explorer)
            Dim g As UltraGrid = Grid(form)
            SelectTab(form, "groupByBreakBehavior")
            ' On this tab the band is sorted, and grouped, by firstContact first.
            Dim sorted As UltraGridColumn = g.DisplayLayout.Bands(0).SortedColumns(0)
            Assert.Equal("firstContact", sorted.Key)
            Pick(form, "cmbGroupByBreakBehavior_GroupByMode", "Year")
            ' GroupByMode is read from the sorted column itself, which the combo's handler sets.
            Assert.Equal(GroupByMode.Year, sorted.GroupByMode)
            ' The customers show under one group-by row per year of first contact.
            Assert.True(g.Rows.IsGroupByRows)
            Dim years As New List(Of Integer)
            For Each group As UltraGridRow In g.Rows
                ' Each group-by row's first child band holds that group's customer rows.
                Dim customers As List(Of UltraGridRow) = group.ChildBands(0).Rows.Cast(Of UltraGridRow)().ToList()
                Dim year As Integer = CDate(customers(0).Cells("firstContact").Value).Year
                Assert.All(customers, Sub(c) Assert.Equal(year, CDate(c.Cells("firstContact").Value).Year))
                ' The description follows the pattern "firstContact : year (count items)", with
                ' "item" for a single row. For example, three customers from 2003 give
                ' "firstContact : 2003 (3 items)".
                Assert.Equal(String.Format("firstContact : {0} ({1} {2})", year, customers.Count, If(customers.Count = 1, "item", "items")), group.Description)
                years.Add(year)
            Next
            ' Sorting and then removing duplicates only gives back the same list when the years
            ' were already strictly ascending. For example, [1998, 2001, 2001] becomes [1998,
            ' 2001], which fails the check, so each year has exactly one group, in order.
            Assert.Equal(years.OrderBy(Function(y) y).Distinct().ToList(), years)
            ' Another tab loads the saved layout back: the grouping goes with it.
            SelectTab(form, "doubleClickEvents")
            ' The reloaded layout has no grouping, so the rows are plain data rows again.
            Assert.False(g.Rows.IsGroupByRows)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frm52MiscFeatures: indentation track bars set both bands' group-by row indentation.
    <Fact>
    Public Sub MiscFeatures52_IndentationOptions()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frm52MiscFeatures = Open52(explorer)
            Dim g As UltraGrid = Grid(form)
            SelectTab(form, "indentationOptions")
            ' Two sorted columns give two levels of group-by rows, so the indentation settings
            ' have something to show.
            Assert.Equal(2, g.DisplayLayout.Bands(0).SortedColumns.Count)
            Dim grpByRow As TrackBar = Field(Of TrackBar)(form, "trkIndentationOptions_GrpByRow")
            Dim indicator As TrackBar = Field(Of TrackBar)(form, "trkIndentationOptions_ExpIndicator")
            ' Both track bars jump to their opposite end, as on the row numbers tab, so each
            ' handler is sure to run.
            grpByRow.Value = If(grpByRow.Value = grpByRow.Maximum, grpByRow.Minimum, grpByRow.Maximum)
            indicator.Value = If(indicator.Value = indicator.Maximum, indicator.Minimum, indicator.Maximum)
            ' Band 1 is sampled for the row indentation and band 0 for the indicator indentation.
            ' Each setting is therefore checked on one band only.
            Assert.Equal(grpByRow.Value, g.DisplayLayout.Bands(1).IndentationGroupByRow)
            Assert.Equal(indicator.Value, g.DisplayLayout.Bands(0).IndentationGroupByRowExpansionIndicator)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frm52MiscFeatures: auto fit: leaving "resize all columns" puts the columns' widths back.
    <Fact>
    Public Sub MiscFeatures52_AutoFitStyle()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frm52MiscFeatures = Open52(explorer)
            Dim g As UltraGrid = Grid(form)
            SelectTab(form, "AutoFit_ExtendLastColumn")
            Assert.Equal(AutoFitStyle.ExtendLastColumn, g.DisplayLayout.AutoFitStyle)
            Pick(form, "cmbAutoFitStyle", "ResizeAllColumns")
            Assert.Equal(AutoFitStyle.ResizeAllColumns, g.DisplayLayout.AutoFitStyle)
            ' The width is changed while ResizeAllColumns is in force. Leaving that style must
            ' undo the change.
            g.DisplayLayout.Bands(0).Columns("fname").Width = 33
            Pick(form, "cmbAutoFitStyle", "None")
            Assert.Equal(AutoFitStyle.None, g.DisplayLayout.AutoFitStyle)
            ' 100 is the width fname gets back after leaving ResizeAllColumns, not the 33 set
            ' above.
            Assert.Equal(100, g.DisplayLayout.Bands(0).Columns("fname").Width)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frm52MiscFeatures: special row separators: all at first; the boxes, height, border style and appearance button.
    <Fact>
    Public Sub MiscFeatures52_SpecialRowSeparator()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frm52MiscFeatures = Open52(explorer)
            Dim o As UltraGridOverride = Grid(form).DisplayLayout.Override
            ' Builds each check box's field name from its suffix. "FilterRow", for example, gives
            ' ultraCheckEditorSpecialRowSeparator_FilterRow.
            Dim box As Func(Of String, Infragistics.Win.UltraWinEditors.UltraCheckEditor) = Function(n) Field(Of Infragistics.Win.UltraWinEditors.UltraCheckEditor)(form, "ultraCheckEditorSpecialRowSeparator_" & n)
            SelectTab(form, "SpecialRowSeparator")
            ' The two fixed rows at the top give the separators rows to sit between.
            Assert.Equal(2, Grid(form).Rows.FixedRows.Count)
            Assert.True(box("FilterRow").Checked)
            Assert.False(box("None").Checked)
            box("FilterRow").Checked = False
            ' And isolates a single flag. Zero means the FilterRow bit was cleared, while the
            ' Headers bit checked next is still set.
            Assert.Equal(0, o.SpecialRowSeparator And SpecialRowSeparator.FilterRow)
            Assert.NotEqual(0, o.SpecialRowSeparator And SpecialRowSeparator.Headers)
            box("None").Checked = True
            ' Checking None clears every flag, which leaves the enum at 0. It also unchecks the
            ' other boxes, as the next assertion shows.
            Assert.Equal(CType(0, SpecialRowSeparator), o.SpecialRowSeparator)
            Assert.False(box("Headers").Checked)
            box("Headers").Checked = True
            ' After None, checking only Headers leaves exactly that one flag set.
            Assert.Equal(SpecialRowSeparator.Headers, o.SpecialRowSeparator)
            Field(Of Infragistics.Win.UltraWinEditors.UltraNumericEditor)(form, "ultraNumericEditorSeparatorHeight").Value = 6
            Assert.Equal(6, o.SpecialRowSeparatorHeight)
            Pick(form, "cmbSpecialRowSeparatorBorderStyle", "Dashed")
            Assert.Equal(UIElementBorderStyle.Dashed, o.BorderStyleSpecialRowSeparator)
            Field(Of Button)(form, "ultraButtonSeparatorAppearance").PerformClick()
            ' The appearance button opens an frmAppearancePicker. The test finds that picker among
            ' the open forms and disposes it, so it doesn't stay open after the test.
            Dim picker As frmAppearancePicker = Application.OpenForms.OfType(Of frmAppearancePicker)().Last()
            picker.Dispose()
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmValueLists: the spaceline, space port and status columns show their value lists (spacelines with their pictures); unchecking shows the plain IDs.
    <Fact>
    Public Sub ValueLists_ColumnsUseTheValueLists()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim shown As New List(Of String)
            Dim form As frmValueLists = OpenSample(Of frmValueLists)(explorer, "ValueLists", shown)
            ' This test also requires OpenSample to leave the list empty while the form opens.
            Assert.Empty(shown)
            Dim g As UltraGrid = Field(Of UltraGrid)(form, "gridValueLists")
            Dim lines As ValueList = g.DisplayLayout.ValueLists("Spacelines")
            ' The Spacelines list holds three items, and the first carries a picture in its
            ' appearance.
            Assert.Equal(3, lines.ValueListItems.Count)
            Assert.NotNull(lines.ValueListItems(0).Appearance.Image)
            Dim box As CheckBox = Field(Of CheckBox)(form, "chkUseValueLists")
            box.Checked = True
            Dim column As UltraGridColumn = g.DisplayLayout.Bands(0).Columns("SpacelineID")
            ' With the box checked, the column holds the grid's own list instance, and its header
            ' reads "Spaceline" instead of the ID name.
            Assert.Same(lines, column.ValueList)
            Assert.Equal("Spaceline", column.Header.Caption)
            Assert.Same(g.DisplayLayout.ValueLists("SpacePorts"), g.DisplayLayout.Bands(0).Columns("ArrivalSpacePortID").ValueList)
            ' Turning value lists on also makes the active row's SpacelineID cell the active cell.
            Assert.Same(g.ActiveRow.Cells("SpacelineID"), g.ActiveCell)
            box.Checked = False
            ' Unchecking removes the spaceline list and restores the raw caption. The Status
            ' column keeps its list, so only some of the columns follow the box.
            Assert.Null(column.ValueList)
            Assert.Equal("SpacelineID", column.Header.Caption)
            Assert.Same(g.DisplayLayout.ValueLists("Status"), g.DisplayLayout.Bands(0).Columns("Status").ValueList)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmValueLists: alpha blending puts the background picture under the grid and takes it away.
    <Fact>
    Public Sub ValueLists_AlphaBlending()
        Dim explorer As frmMain = NewExplorer()
        Try
            ' A fresh list is passed and never checked, so this test ignores whatever OpenSample
            ' puts into it.
            Dim form As frmValueLists = OpenSample(Of frmValueLists)(explorer, "ValueLists", New List(Of String))
            Dim g As UltraGrid = Field(Of UltraGrid)(form, "gridValueLists")
            Dim box As CheckBox = Field(Of CheckBox)(form, "chkEnableAlphaBlending")
            box.Checked = True
            Assert.Equal(AlphaBlendMode.Enabled, g.AlphaBlendMode)
            ' Enabling blending also sets a background image on the layout's appearance, and
            ' disabling removes it again.
            Assert.NotNull(g.DisplayLayout.Appearance.ImageBackground)
            box.Checked = False
            Assert.Equal(AlphaBlendMode.Disabled, g.AlphaBlendMode)
            Assert.Null(g.DisplayLayout.Appearance.ImageBackground)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Opens the row edit template sample like Open52 does, and also requires the list to stay
    ''' empty.
    ''' </summary>
    Private Shared Function OpenRowEditTemplate(ByVal explorer As frmMain) As frmRowEditTemplate
        Dim shown As New List(Of String)
        Dim form As frmRowEditTemplate = OpenSample(Of frmRowEditTemplate)(explorer, "RowEditTemplate", shown)
        Assert.Empty(shown)
        Return form
    End Function

    ' The text box inside the template's cell proxy (what the user types into).
    Private Shared Function ProxyEditor(ByVal form As Form, ByVal name As String) As Control
        ' Returns the first child control of the named cell proxy, which is where text typed into
        ' the template goes.
        Return Field(Of Control)(form, name).Controls(0)
    End Function

    ' frmRowEditTemplate: an employee row's template shows the row with its caption; OK writes the edits, Cancel drops them.
    <Fact>
    Public Sub RowEditTemplate_EmployeeTemplateOkAndCancel()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmRowEditTemplate = OpenRowEditTemplate(explorer)
            Dim template As UltraGridRowEditTemplate = Field(Of UltraGridRowEditTemplate)(form, "retEmployees")
            Dim row As UltraGridRow = Field(Of UltraGrid)(form, "ultraGrid1").Rows(0)
            Assert.Equal("Davolio", row.Cells("LastName").Text)
            ' ShowEditTemplate returns True when the template was actually shown for this row.
            Assert.True(row.ShowEditTemplate())
            Assert.True(template.Visible)
            ' The template's window caption is built from the row's values. The first row gives
            ' "Employee 1: Ms. Nancy Davolio".
            Assert.Equal("Employee 1: Ms. Nancy Davolio", template.FindForm().Text)
            Assert.Equal("Nancy", ProxyEditor(form, "ugcpFirstName1").Text)
            ProxyEditor(form, "ugcpFirstName1").Text = "Nan"
            Field(Of Button)(form, "btnOK1").PerformClick()
            Assert.False(template.Visible)
            ' After OK, FindForm returns the sample form again, so the template is back on the
            ' sample form and no longer in its own window.
            Assert.Same(form, template.FindForm())
            ' The edit typed into the proxy reaches the cell only because OK was clicked.
            Assert.Equal("Nan", row.Cells("FirstName").Text)
            ' The return value is ignored here, because showing the template has already been
            ' checked above.
            row.ShowEditTemplate()
            ProxyEditor(form, "ugcpFirstName1").Text = "Anne"
            Field(Of Button)(form, "btnCancel1").PerformClick()
            Assert.False(template.Visible)
            ' Cancel drops "Anne", so the cell keeps the value written by the earlier OK.
            Assert.Equal("Nan", row.Cells("FirstName").Text)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmRowEditTemplate: an order's template shows its employee (labels bound to "Employees.X" of the template) and the order caption.
    <Fact>
    Public Sub RowEditTemplate_OrderTemplateShowsItsEmployee()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmRowEditTemplate = OpenRowEditTemplate(explorer)
            Dim template As UltraGridRowEditTemplate = Field(Of UltraGridRowEditTemplate)(form, "retOrders")
            ' The second employee row is used, so the caption below must say "employee 2". Its
            ' first child row is that employee's first order.
            Dim employee As UltraGridRow = Field(Of UltraGrid)(form, "ultraGrid1").Rows(1)
            Dim order As UltraGridRow = employee.ChildBands(0).Rows(0)
            Assert.True(order.ShowEditTemplate())
            Assert.True(template.Visible)
            Dim window As Form = template.FindForm()
            ' The labels bound to the employee fields show the parent employee's values, even
            ' though the template edits an order row.
            Assert.Equal(employee.Cells("LastName").Text, Field(Of Control)(form, "lblEmployeesLastName1").Text)
            Assert.Equal(employee.Cells("FirstName").Text, Field(Of Control)(form, "lblEmployeesFirstName1").Text)
            Assert.Equal(employee.Cells("TitleOfCourtesy").Text, Field(Of Control)(form, "lblEmployeesTitleOfCourtesy1").Text)
            ' Only the start of the caption is compared: the order ID and the employee number,
            ' followed by " - ".
            Assert.StartsWith("Order " & order.Cells("OrderID").Text & " of employee 2 - ", template.DialogSettings.Caption)
            Field(Of Button)(form, "btnCancel2").PerformClick()
            Assert.False(template.Visible)
            ' Shown again and left open, its window goes when the sample form is disposed.
            order.ShowEditTemplate()
            explorer.Dispose()
            ' The template's window is disposed along with the explorer. The explorer is disposed
            ' again in Finally, and a second Dispose call on a form has no further effect.
            Assert.True(window.IsDisposed)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmRowEditTemplate: the display mode combo sets both templates' mode and border; the UI type items set the grid's template UI type.
    <Fact>
    Public Sub RowEditTemplate_DisplayModeAndUITypes()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmRowEditTemplate = OpenRowEditTemplate(explorer)
            Dim combo As Infragistics.Win.UltraWinEditors.UltraComboEditor = Field(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(form, "cboDisplayMode")
            ' The display mode is set by its numeric enum value. Mode 2 gives the employee
            ' template a single border, and mode 1 removes it.
            combo.Value = CType(2, RowEditTemplateDisplayMode)
            Assert.Equal(CType(2, RowEditTemplateDisplayMode), Field(Of UltraGridRowEditTemplate)(form, "retOrders").DisplayMode)
            Assert.Equal(BorderStyle.FixedSingle, Field(Of UltraGridRowEditTemplate)(form, "retEmployees").BorderStyle)
            combo.Value = CType(1, RowEditTemplateDisplayMode)
            Assert.Equal(BorderStyle.None, Field(Of UltraGridRowEditTemplate)(form, "retEmployees").BorderStyle)
            Dim list As Infragistics.Win.UltraWinListView.UltraListView = Field(Of Infragistics.Win.UltraWinListView.UltraListView)(form, "lvUITypes")
            ' All items are unchecked first, so the grid's UI type afterwards comes from the first
            ' item alone.
            For Each item As Infragistics.Win.UltraWinListView.UltraListViewItem In list.Items
                item.CheckState = CheckState.Unchecked
            Next
            Dim first As Infragistics.Win.UltraWinListView.UltraListViewItem = list.Items(0)
            first.CheckState = CheckState.Checked
            ' Each list item's Tag holds the RowEditTemplateUIType value that checking the item
            ' applies.
            Assert.Equal(CType(first.Tag, RowEditTemplateUIType), Field(Of UltraGrid)(form, "ultraGrid1").DisplayLayout.Override.RowEditTemplateUIType)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ''' <summary>A left press in the middle of the bounds, a move to the point and a release there, as the mouse gives them.</summary>
    Private Shared Sub Drag(ByVal g As UltraGrid, ByVal from As Rectangle, ByVal [to] As Point)
        ' OnMouseDown, OnMouseMove and OnMouseUp are protected members of Control, so reflection
        ' with NonPublic and Instance is needed to call them from outside.
        Dim flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic
        ' The press lands at the centre of the bounds, using integer division. For example, bounds
        ' (10,20,100,24) give (60,32). Invoking the base method dispatches to the grid's override.
        GetType(Control).GetMethod("OnMouseDown", flags).Invoke(g, New Object() {New MouseEventArgs(MouseButtons.Left, 1, from.X + from.Width \ 2, from.Y + from.Height \ 2, 0)})
        ' The move reports the left button held down with a click count of 0, which is what makes
        ' the grid treat it as a drag toward the target.
        GetType(Control).GetMethod("OnMouseMove", flags).Invoke(g, New Object() {New MouseEventArgs(MouseButtons.Left, 0, [to].X, [to].Y, 0)})
        GetType(Control).GetMethod("OnMouseUp", flags).Invoke(g, New Object() {New MouseEventArgs(MouseButtons.Left, 1, [to].X, [to].Y, 0)})
    End Sub

    ' frmPrintDemo: with group-by rows on, a header dragged into the group-by box groups the flights; each top group
    ' is expanded and starts a printed page (InitializeGroupByRow).
    <Fact>
    Public Sub PrintDemo_GroupByRowsFromAHeaderDraggedIntoTheBox()
        ' This form is created and shown directly rather than opened through the explorer.
        Dim f As New frmPrintDemo()
        Try
            f.Show()
            Dim g As UltraGrid = Field(Of UltraGrid)(f, "gridPrintDemo")
            ' Turning group-by rows on is what makes the group-by box appear as a place to drop a
            ' header.
            Field(Of Infragistics.Win.UltraWinEditors.UltraCheckEditor)(f, "checkBoxGroupByRow").Checked = True
            ' The first visible column is chosen, since a hidden column has no header to drag.
            Dim column As UltraGridColumn = g.DisplayLayout.Bands(0).Columns.Cast(Of UltraGridColumn)().First(Function(c) Not c.Hidden)
            ' The drop point is 5 pixels from the top of the grid, halfway across, which is where
            ' the group-by box is.
            Drag(g, column.Header.GetUIElement().Rect, New Point(g.Width \ 2, 5))
            Assert.True(column.IsGroupByColumn)
            Assert.True(g.Rows.IsGroupByRows)
            ' Every top-level group must be expanded and start a new printed page, as set up for
            ' each group-by row.
            Assert.All(g.Rows.Cast(Of UltraGridRow)(), Sub(r) Assert.True(r.Expanded AndAlso r.StartsNewPrintedPage))
            Assert.StartsWith(column.Header.Caption & " : ", g.Rows(0).Description)
            ' Group-by off again: the flights are the grid's rows.
            Field(Of Infragistics.Win.UltraWinEditors.UltraCheckEditor)(f, "checkBoxGroupByRow").Checked = False
            ' Turning the box off again removes the grouping, so the first row is a flight row
            ' again.
            Assert.False(g.Rows(0).IsGroupByRow)
        Finally
            f.Dispose()
        End Try
    End Sub

    ' frmSummaries52: the rows are grouped by Category 1; each group-by row shows the summaries of its group's rows.
    <Fact>
    Public Sub Summaries52_GroupByRowsShowTheirGroupsSummaries()
        ' This form is also created directly. Its grid is grouped as soon as it is shown.
        Dim f As New frmSummaries52()
        Try
            f.Show()
            Dim g As UltraGrid = Field(Of UltraGrid)(f, "UltraGrid1")
            Dim group As UltraGridGroupByRow = CType(g.Rows(0), UltraGridGroupByRow)
            ' The prices of the first group's rows are collected so that their average can be
            ' recalculated independently of the grid.
            Dim prices As List(Of Decimal) = group.ChildBands(0).Rows.Cast(Of UltraGridRow)().Select(Function(r) Convert.ToDecimal(r.Cells("Price").Value)).ToList()
            Assert.StartsWith(group.Description & " ", group.DescriptionWithSummaries)
            ' The format {0:c} uses the current culture's currency format, the same format the
            ' summary text is expected to use.
            Assert.Contains(String.Format("Avg = {0:c}", prices.Average()), group.DescriptionWithSummaries)
            Dim other As UltraGridGroupByRow = CType(g.Rows(1), UltraGridGroupByRow)
            ' The text after each description must differ between the first two groups, so the
            ' summaries are computed per group and not over the whole grid.
            Assert.NotEqual(group.DescriptionWithSummaries.Substring(group.Description.Length), other.DescriptionWithSummaries.Substring(other.Description.Length))
        Finally
            f.Dispose()
        End Try
    End Sub

    ' frmFilters: the basic creation filter takes the expansion indicators out of the grid's group-by rows, or puts the
    ' custom picture in their place.
    <Fact>
    Public Sub Filters_BasicCreationFilterChangesTheGroupByRowsIndicators()
        ' The explorer points the sample pictures at the part's Graphics folder.
        NewExplorer().Dispose()
        ' The form is created only after the explorer has been created and disposed.
        Dim f As New frmFilters()
        Try
            f.Show()
            Dim g As UltraGrid = Field(Of UltraGrid)(f, "ultraGridBasicCreationFilter")
            ' The grid is undocked and given a fixed size, so it has a known area in which to lay
            ' out its group-by rows.
            g.Dock = DockStyle.None
            g.Size = New Size(500, 300)
            Dim groupRow As Func(Of GroupByRowUIElement) = Function()
                                                                ' Marking the child elements dirty and then
                                                                ' verifying them forces the element tree to be
                                                                ' rebuilt. That makes each checkbox change visible
                                                                ' to the next lookup straight away.
                                                                g.DisplayLayout.UIElement.DirtyChildElements()
                                                                g.DisplayLayout.UIElement.VerifyChildElements()
                                                                ' First throws if the layout holds no group-by row
                                                                ' element, which fails the test rather than passing
                                                                ' on an empty check.
                                                                Return g.DisplayLayout.UIElement.ChildElements.OfType(Of GroupByRowUIElement)().First()
                                                            End Function
            ' With the filter on by default, the group-by row has no expansion indicator.
            Assert.Empty(groupRow().ChildElements.OfType(Of ExpansionIndicatorUIElement)())
            Field(Of CheckBox)(f, "chkBasicCreationFilterAddCustomIndicator").Checked = True
            ' The custom option puts a single image element in the indicator's place.
            Assert.Single(groupRow().ChildElements.OfType(Of ImageUIElement)())
            Field(Of CheckBox)(f, "chkBasicCreationFilterUseFilter").Checked = False
            ' Turning the filter off restores the grid's normal single expansion indicator.
            Assert.Single(groupRow().ChildElements.OfType(Of ExpansionIndicatorUIElement)())
        Finally
            f.Dispose()
        End Try
    End Sub

    ' frm51MiscFeatures: the Combo Buttons tab, shown as the form opens, is set up at once: its combo lists the states.
    <Fact>
    Public Sub MiscFeatures51_OpensOnTheComboButtonsTabWithItsComboBound()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim shown As New List(Of String)
            ' The fields are read directly here, without Field, and the first check is made as
            ' soon as the form has been opened.
            Dim form As frm51MiscFeatures = OpenSample(Of frm51MiscFeatures)(explorer, "MiscFeatures51", shown)
            Assert.Empty(shown)
            ' The Combo Buttons page is the selected tab right after opening, with no tab switch
            ' by the test.
            Assert.Same(form.ultraTabPage_Main_ComboButtons, form.ultraTabControl_Main.SelectedTab.TabPage)
            Assert.NotNull(form.ultraComboCustomButtons.DataSource)
            ' The combo is already bound with 48 rows, so its setup runs when the form opens, not
            ' on a later tab change.
            Assert.Equal(48, form.ultraComboCustomButtons.Rows.Count)
        Finally
            explorer.Dispose()
        End Try
    End Sub

End Class
