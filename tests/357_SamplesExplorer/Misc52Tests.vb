' Runs checks on the MiscFeatures52 sample opened in a fresh explorer, plus one on the AddRow
' sample. Run opens the sample, hands the form and its grid named grid to the test body, and
' disposes the explorer in Finally whatever the body does. SelectTab switches tabs by key and then
' pumps messages, so work queued by the change is handled before the body asserts. The checks
' cover where the side panels sit, that a tab change resets the grid, the separator defaults, and
' that two settings invalidate the grid.
Imports System.Windows.Forms
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl
Imports SamplesExplorer
Imports Xunit

' frm52MiscFeatures as the explorer opens it: its layout, each tab's fresh grid, the separators and redraws.
Public Class Misc52Tests

    Private Shared Sub SelectTab(ByVal form As frm52MiscFeatures, ByVal key As String)
        Dim tabs As UltraTabControl = Field(Of UltraTabControl)(form, "tabControl")
        tabs.SelectedTab = tabs.Tabs(key)
        Application.DoEvents()
    End Sub

    Private Shared Sub Run(ByVal test As Action(Of frm52MiscFeatures, UltraGrid))
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frm52MiscFeatures = OpenSample(Of frm52MiscFeatures)(explorer, "MiscFeatures52", New List(Of String))
            test(form, Field(Of UltraGrid)(form, "grid"))
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' The control panel, snippet and explanation sit beside the grid inside the page; the panel's track bar fits in it.
    <Fact>
    Public Sub MiscFeatures52_PanelsShowBesideTheGrid()
        Run(Sub(form, g)
                SelectTab(form, "rowNumbers")
                Dim gridBox As Control = Field(Of Control)(form, "grpBoxGrid")
                For Each name As String In {"grpBoxControlPanel", "ultraExpandableGroupBox1", "grpBoxExplanation"}
                    Dim box As Control = Field(Of Control)(form, name)
                    ' Each side box must not overlap the grid box and must lie wholly within its
                    ' parent's client area. Its name is the assert message, so a failure says
                    ' which box broke the rule.
                    Assert.False(box.Bounds.IntersectsWith(gridBox.Bounds), name)
                    Assert.True(box.Parent.ClientRectangle.Contains(box.Bounds), name)
                Next
                Assert.True(gridBox.Height > 100)
                Assert.True(form.ClientRectangle.Contains(Field(Of Control)(form, "tabControl").Bounds))
                Dim trk As Control = Field(Of Control)(form, "trkRowNumbers_RowSelectorWidth")
                ' The track bar's bottom must not pass its parent's client height, so it is not
                ' cut off at the bottom.
                Assert.True(trk.Bottom <= trk.Parent.ClientSize.Height)
            End Sub)
    End Sub

    ' Each tab starts from the saved grid: no caption, width, filters, button style or add-new box of the last tab.
    <Fact>
    Public Sub MiscFeatures52_EachTabStartsFromTheSavedGrid()
        Run(Sub(form, g)
                Dim cols As ColumnsCollection = g.DisplayLayout.Bands(0).Columns
                ' The first column's caption is recorded before any tab visit, so the two visits
                ' after it must leave it unchanged.
                Dim caption As String = cols(0).Header.Caption
                SelectTab(form, "wrapHeaderText")
                SelectTab(form, "buttonStyleProperty")
                Assert.Equal(caption, cols(0).Header.Caption)
                ' The width check only rules out a leftover width of 80; it does not check an
                ' exact width.
                Assert.NotEqual(80, cols(0).Width)
                SelectTab(form, "logicalOperator")
                ' Two equality filters are added while on logicalOperator, so the switch to
                ' rowNumbers has something to clear.
                g.DisplayLayout.Bands(0).ColumnFilters("fname").FilterConditions.Add(FilterComparisionOperator.Equals, "Mike")
                g.DisplayLayout.Bands(0).ColumnFilters("lname").FilterConditions.Add(FilterComparisionOperator.Equals, "Vanst")
                SelectTab(form, "rowNumbers")
                Assert.Equal(Infragistics.Win.UltraWinGrid.ColumnStyle.Default, cols("fname").Style)
                Assert.True(g.DisplayLayout.AddNewBox.Hidden)
                ' Every row being visible shows the filters were dropped, and the operator must be
                ' back to And.
                Assert.Equal(g.Rows.Count, g.Rows.VisibleRowCount)
                Assert.Equal(FilterLogicalOperator.And, g.DisplayLayout.Bands(0).ColumnFilters.LogicalOperator)
            End Sub)
    End Sub

    ' The separators start as All: its box checked, headers and the fixed add row separated.
    <Fact>
    Public Sub MiscFeatures52_SeparatorsStartAsAll()
        Run(Sub(form, g)
                SelectTab(form, "SpecialRowSeparator")
                Assert.True(Field(Of UltraCheckEditor)(form, "ultraCheckEditorSpecialRowSeparator_All").Checked)
                Dim sep As SpecialRowSeparator = g.DisplayLayout.Override.SpecialRowSeparator
                ' sep is masked with Headers Or FixedAddRow and compared with the same value, so
                ' both flags must be set while any other flags are ignored.
                Assert.Equal(SpecialRowSeparator.Headers Or SpecialRowSeparator.FixedAddRow, sep And (SpecialRowSeparator.Headers Or SpecialRowSeparator.FixedAddRow))
            End Sub)
    End Sub

    ' Picking And redraws the grid at once.
    <Fact>
    Public Sub MiscFeatures52_LogicalOperatorRedraws()
        Run(Sub(form, g)
                SelectTab(form, "logicalOperator")
                Dim redrawn As Boolean = False
                ' The handler is attached after the tab switch, so only invalidations from the
                ' combo change onward count.
                AddHandler g.Invalidated, Sub(s, e) redrawn = True
                Dim cmb As UltraCombo = Field(Of UltraCombo)(form, "cmbLogicalOperator_LogicalOp")
                ' Rows(0) of the combo is expected to be And, as the next assert checks.
                cmb.SelectedRow = cmb.Rows(0)
                Assert.Equal(FilterLogicalOperator.And, g.DisplayLayout.Bands(0).ColumnFilters.LogicalOperator)
                Assert.True(redrawn)
            End Sub)
    End Sub

    ' frmAddRow: a new AllowAddNew redraws the grid at once.
    <Fact>
    Public Sub AddRow_AllowAddNewRedraws()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmAddRow = OpenSample(Of frmAddRow)(explorer, "AddRow", New List(Of String))
            Dim redrawn As Boolean = False
            AddHandler form.UltraGrid1.Invalidated, Sub(s, e) redrawn = True
            ' redrawn is read right after the assignment with no message pumping, so the value
            ' change must invalidate UltraGrid1 synchronously.
            form.ultraComboEditorAllowAddNew.Value = AllowAddNew.TemplateOnBottom
            Assert.True(redrawn)
        Finally
            explorer.Dispose()
        End Try
    End Sub

End Class
