' Drives the sample explorer's grid demo forms from xUnit by creating each form, showing it so its
' Load handling runs, and then changing its controls or calling its private handlers while
' asserting on the grid and data-source state that results. Reflection carries most of the work:
' the shared constructor redirects the explorer's graphics path once, Ctl and Invoke reach
' designer controls and handlers by name, and PressAt, ClickAt and PressFilterButton feed mouse
' input through the protected Control methods. The explorer-based tests set the process-wide
' current directory before building frmMain and then open samples by selecting tree nodes. Most
' tests end by disposing the form they made in a Finally block so a failed assert still frees it.
Imports System.Linq
Imports System.Collections.Generic
Imports System.Data
Imports System.Drawing
Imports System.IO
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports System.Reflection
Imports Infragistics.Win.UltraWinTree
Imports SamplesExplorer
Imports Xunit

' The explorer's forms frmExcelFiltering .. frmXSD: each opens from the explorer and its handlers run.
Public Class FormsBTests

    ''' <summary>
    ''' Runs once before the class is first used, so every test, including those that never build
    ''' the explorer, sees the redirected Graphics folder. If the private field is ever renamed,
    ''' GetField returns Nothing, the SetValue call throws, the type initializer fails and then
    ''' every test in the class fails with a TypeInitializationException rather than a clear
    ''' message.
    ''' </summary>
    Shared Sub New()
        ' The explorer looks for its Graphics folder from the running exe, which here is the test
        ' runner: the path is pointed at the part's Graphics folder beside the tested assembly.
        Dim folder As String = Path.GetDirectoryName(New Uri(GetType(frmMain).Assembly.CodeBase).LocalPath)
        ' CodeBase is a file URI, so New Uri(...).LocalPath turns it into a file system path and
        ' GetDirectoryName keeps its folder: an assembly in folder D sets the path to D\Graphics.
        ' The value is written into a Shared field, so it stays in force for the whole test run
        ' and for every form created afterwards.
        GetType(clsSamplesPath).GetField("samplesGraphicsPath", BindingFlags.Static Or BindingFlags.NonPublic).SetValue(Nothing, Path.Combine(folder, "Graphics"))
    End Sub

    ''' <summary>
    ''' Builds a fresh explorer for one test; callers must dispose it themselves, which the
    ''' explorer-based tests do in Finally.
    ''' </summary>
    Private Shared Function NewExplorer() As frmMain
        ' The current directory is process-wide, so this setting also holds for every later test
        ' in the run, whether or not that test uses the explorer; it points relative paths at the
        ' tested assembly's folder before the constructor runs.
        Environment.CurrentDirectory = Path.GetDirectoryName(New Uri(GetType(frmMain).Assembly.CodeBase).LocalPath)
        Return New frmMain()
    End Function

    ' The designer's controls are private WithEvents members of the forms.
    Private Shared Function Ctl(ByVal f As Object, ByVal name As String) As Object
        ' The property is looked up first because VB exposes WithEvents members as properties of
        ' that name, so reading the property returns the live control the handlers are attached
        ' to. Plain fields are the fallback. The flags take public and non-public instance
        ' members, including protected ones inherited from base classes but not private members of
        ' a base class.
        Dim p As PropertyInfo = f.GetType.GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
        ' GetValue with Nothing as the index arguments reads a non-indexed property; an indexed
        ' property of the same name would throw here.
        If p IsNot Nothing Then Return p.GetValue(f, Nothing)
        ' If no field of that name exists either, GetField returns Nothing and the call throws a
        ' NullReferenceException, so a mistyped control name fails the test at this point rather
        ' than later.
        Return f.GetType.GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(f)
    End Function

    ''' <summary>
    ''' Defaults to "UltraGrid1", the name most sample forms give their grid; forms with other grid
    ''' names pass the name explicitly. CType throws an InvalidCastException if the member exists
    ''' but is not an UltraGrid.
    ''' </summary>
    Private Shared Function Grid(ByVal f As Object, Optional ByVal name As String = "UltraGrid1") As UltraGrid
        Return CType(Ctl(f, name), UltraGrid)
    End Function

    ' Calls one of the form's (private) handlers.
    Private Shared Function Invoke(ByVal f As Object, ByVal name As String, ByVal ParamArray args As Object()) As Object
        ' The lookup is by name alone, so a form that declares two methods with the same name
        ' would make GetMethod throw an AmbiguousMatchException. The args are passed through
        ' unchanged, usually a sender and an event args object, and any exception the handler
        ' throws reaches the test wrapped in a TargetInvocationException. Because the search uses
        ' the runtime type, the helper also reaches protected On... methods of controls such as
        ' grids and combo boxes.
        Return f.GetType.GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(f, args)
    End Function

    ' Selects the sample's node in the explorer's tree and returns the form it opened.
    Private Shared Function OpenFromExplorer(ByVal explorer As frmMain, ByVal key As String) As Form
        ' Only two tree levels are searched, categories and their direct children, so a sample
        ' node nested deeper would not be found. The first node whose key matches ends the search,
        ' whether or not a form was found for it.
        For Each category As UltraTreeNode In explorer.samplesTree.Nodes
            For Each sample As UltraTreeNode In category.Nodes
                If sample.Key = key Then
                    ' Making the node active and selected stands in for a user click; the tests
                    ' rely on this selection to open the sample as an MDI child of the explorer.
                    explorer.samplesTree.ActiveNode = sample
                    sample.Selected = True
                    ' The opened form is identified by comparing its full type name, namespace
                    ' included, with the node's Tag text, so the Tag must hold that exact string;
                    ' a node whose Tag is Nothing would throw in ToString.
                    For Each f As Form In explorer.MdiChildren
                        If f.GetType.ToString = sample.Tag.ToString Then Return f
                    Next
                End If
            Next
        Next
        ' Nothing means either that no node had the key or that no MDI child matched its Tag, and
        ' the callers' NotNull assert turns both into a failed test.
        Return Nothing
    End Function

    ''' <summary>
    ''' One case per sample key, each paired with the form type the explorer is expected to open for
    ''' it, so a key mapped to the wrong form fails the IsType assert rather than passing silently.
    ''' </summary>
    <Theory>
    <InlineData("RepetitivePaste", GetType(frmRepetitivePaste))>
    <InlineData("FilterChangedEvents", GetType(frmFilterChangedEvents))>
    <InlineData("ExcelFiltering", GetType(frmExcelFiltering))>
    <InlineData("ExternalFiltering", GetType(frmExternalFiltering))>
    <InlineData("UltraDataSource1", GetType(frmUltraDataSource1))>
    <InlineData("UltraDataSource2", GetType(frmUltraDataSource2))>
    <InlineData("RotatedText", GetType(frmRotatedText))>
    <InlineData("RowProperties", GetType(frmRowProperties))>
    <InlineData("ExtendedMatching", GetType(frmExtendedMatching))>
    <InlineData("UltraDropDown", GetType(frmUltraDropDown))>
    <InlineData("XSD", GetType(frmXSD))>
    <InlineData("PrintDemo", GetType(frmPrintDemo))>
    <InlineData("Layouts", GetType(frmLayouts))>
    <InlineData("RotatedHeaders", GetType(frmRotatedHeaders))>
    <InlineData("SpecialEffects", GetType(frmSpecialEffects))>
    <InlineData("SiblingBandOrder", GetType(frmSiblingBandOrder))>
    <InlineData("FixedHeaders", GetType(frmFixedHeaders))>
    <InlineData("ViewStyles", GetType(frmViewStyles))>
    <InlineData("MergedCells", GetType(frmMergedCells))>
    <InlineData("FixedRows", GetType(frmFixedRows))>
    <InlineData("ExcelStyleFiltering", GetType(frmExcelStyleFiltering))>
    <InlineData("FilterRow", GetType(frmFilterRow))>
    <InlineData("UIElements", GetType(frmUIElements))>
    <InlineData("Filters", GetType(frmFilters))>
    <InlineData("Summaries52", GetType(frmSummaries52))>
    <InlineData("TextSearch", GetType(frmTextSearch))>
    <InlineData("RowLayoutGroups", GetType(frmRowLayoutGroups))>
    Public Sub SampleOpensFromTheExplorer(ByVal key As String, ByVal formType As Type)
        ' A new explorer per case keeps the MDI children of one case from being found by the next
        ' case's search.
        Dim explorer As frmMain = NewExplorer()
        Try
            ' Show raises the explorer's Load before the tree is searched, and a shown parent is
            ' what the opened MDI child becomes visible in, which the Visible assert then checks.
            explorer.Show()
            Dim f As Form = OpenFromExplorer(explorer, key)
            Assert.NotNull(f)
            Assert.IsType(formType, f)
            Assert.True(f.Visible)
        Finally
            ' Disposing the explorer in Finally runs even when an assert fails, so a broken case
            ' does not leave a window open for the cases after it.
            explorer.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub RepetitivePasteBindsBlankRowsAndAllowsMultiCellPaste()
        ' Like every single-form test here, the form is created directly rather than through the
        ' explorer, so its own Load handling is tested alone.
        Dim f As New frmRepetitivePaste()
        Try
            f.Show()
            ' Twelve blank rows are the paste target; CellSelect and multi-cell operations set to
            ' All are the two settings that let a block of copied cells be pasted across several
            ' rows and columns at once.
            Assert.Equal(12, Grid(f, "gridData").Rows.Count)
            Assert.Equal(Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect, Grid(f, "gridData").DisplayLayout.Override.CellClickAction)
            Assert.Equal(AllowMultiCellOperation.All, Grid(f, "gridData").DisplayLayout.Override.AllowMultiCellOperations)
            ' A user close only hides the form.
            f.Close()
            ' For a shown modeless form, Close would normally dispose it; IsDisposed staying False
            ' shows the form cancels the close and hides itself, which is also why the Finally
            ' block must still call Dispose.
            Assert.False(f.IsDisposed)
            Assert.False(f.Visible)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub FilterChangedEventsMarksRatesBelowOneWhileAFilterIsSet()
        ' The sample hides its first column and shows 18 rows; the test adds a condition to the
        ' Rate column and then hands the handler an args object it built itself, so the result
        ' does not depend on when the grid would raise the event.
        Dim f As New frmFilterChangedEvents()
        Try
            f.Show()
            Dim g As UltraGrid = Grid(f, "gridData")
            Assert.Equal(18, g.Rows.Count)
            Assert.True(g.DisplayLayout.Bands(0).Columns(0).Hidden)
            Dim filter As ColumnFilter = g.DisplayLayout.Bands(0).ColumnFilters("Rate")
            filter.FilterConditions.Add(FilterComparisionOperator.LessThan, 1)
            ' Rows is set to the whole row collection, so the handler is expected to visit each
            ' row, including those the new condition filters out.
            Invoke(f, "gridData_AfterRowFilterChanged", g, New AfterRowFilterChangedEventArgs() With {.Rows = g.Rows})
            For Each row As UltraGridRow In g.Rows
                ' The expected color depends only on the sixth cell's value: a value of 0.75
                ' expects Salmon, 1.2 or exactly 1 expects no color. Parse and ToString both use
                ' the current culture, so the value survives the round trip through text.
                Dim expected As Color = If(Double.Parse(row.Cells(5).Value.ToString()) < 1, Color.Salmon, Color.Empty)
                Assert.Equal(expected, row.Appearance.BackColor)
            Next
            ' With no condition left the colors are cleared.
            filter.FilterConditions.Clear()
            ' The same handler is called again after the conditions are cleared, so one handler
            ' both sets and removes the colors depending on whether the filter still has a
            ' condition.
            Invoke(f, "gridData_AfterRowFilterChanged", g, New AfterRowFilterChangedEventArgs() With {.Rows = g.Rows})
            For Each row As UltraGridRow In g.Rows
                Assert.Equal(Color.Empty, row.Appearance.BackColor)
            Next
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ExcelFilteringComboSwitchesTheFilterListBehavior()
        ' The sample shows 54 rows and uses an UltraGridFilterUIProvider with header icons, which
        ' replaces the grid's own filter drop-down with the provider's menu.
        Dim f As New frmExcelFiltering()
        Try
            f.Show()
            Dim g As UltraGrid = Grid(f, "gridData")
            ' The provider is a designer component of the form, read through the same reflection
            ' helper as the controls.
            Dim provider As Infragistics.Win.SupportDialogs.FilterUIProvider.UltraGridFilterUIProvider = CType(Ctl(f, "ultraGridFilterUIProvider1"), Infragistics.Win.SupportDialogs.FilterUIProvider.UltraGridFilterUIProvider)
            Assert.Equal(54, g.Rows.Count)
            ' Same compares references, so this proves the grid uses the form's own provider
            ' instance rather than another one of the same type.
            Assert.Same(provider, g.DisplayLayout.Override.FilterUIProvider)
            Assert.Equal(FilterUIType.HeaderIcons, g.DisplayLayout.Override.FilterUIType)
            ' Load picked the first item.
            Assert.Equal(OperandListFilterBehavior.HideImpossibleItems, provider.OperandListFilterBehavior)
            ' Index 0 of this combo stands for HideImpossibleItems and index 1 for
            ' AllPossibleItems, as the asserts below show.
            Dim combo As Infragistics.Win.UltraWinEditors.UltraComboEditor = CType(Ctl(f, "cboFunctionality"), Infragistics.Win.UltraWinEditors.UltraComboEditor)
            ' Setting SelectedIndex in code raises the combo's selection change at once, so the
            ' form's handler has already updated the provider when the next assert runs.
            combo.SelectedIndex = 1
            Assert.Equal(OperandListFilterBehavior.AllPossibleItems, provider.OperandListFilterBehavior)
            combo.SelectedIndex = 0
            Assert.Equal(OperandListFilterBehavior.HideImpossibleItems, provider.OperandListFilterBehavior)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ExternalFilteringFiltersTheDataSourceRows()
        ' The sample filters its UltraDataSource itself instead of letting the grid hide rows, so
        ' the tests read the data source's row count rather than the grid's visible rows.
        Dim f As New frmExternalFiltering()
        Try
            f.Show()
            Dim g As UltraGrid = Grid(f)
            Dim uds As Infragistics.Win.UltraWinDataSource.UltraDataSource = CType(Ctl(f, "UltraDataSource1"), Infragistics.Win.UltraWinDataSource.UltraDataSource)
            ' The data source starts with 50,001 rows; the range assert further down needs at
            ' least one row starting with "B" and at least one row removed.
            Assert.Equal(50001, uds.Rows.Count)
            Dim textColumn As UltraGridColumn = g.DisplayLayout.Bands(0).Columns("Text")
            Dim filter As ColumnFilter = g.DisplayLayout.Bands(0).ColumnFilters(textColumn)
            filter.FilterConditions.Add(FilterComparisionOperator.StartsWith, "B")
            ' Column and NewColumnFilter name the column that changed; the handler reads the
            ' filter from the args instead of from the grid, so both are filled in.
            Invoke(f, "UltraGrid1_AfterRowFilterChanged", g, New AfterRowFilterChangedEventArgs() With {.Column = textColumn, .NewColumnFilter = filter})
            Dim count As Integer = uds.Rows.Count
            Assert.InRange(count, 1, 50000)
            ' Only the first 50 rows are checked to keep the test fast: with 3 matches the loop
            ' runs 0 to 2, with 40,000 matches it runs 0 to 49.
            For i As Integer = 0 To Math.Min(count, 50) - 1
                Assert.StartsWith("B", uds.Rows(i)("Text").ToString())
            Next
            ' A second column's filter narrows the rows further.
            Dim idColumn As UltraGridColumn = g.DisplayLayout.Bands(0).Columns("ID")
            Dim idFilter As ColumnFilter = g.DisplayLayout.Bands(0).ColumnFilters(idColumn)
            idFilter.FilterConditions.Add(FilterComparisionOperator.GreaterThan, 105)
            Invoke(f, "UltraGrid1_AfterRowFilterChanged", g, New AfterRowFilterChangedEventArgs() With {.Column = idColumn, .NewColumnFilter = idFilter})
            ' The count may only stay or fall; the loop then checks only the ID condition on the
            ' remaining rows.
            Assert.True(uds.Rows.Count <= count)
            For i As Integer = 0 To Math.Min(uds.Rows.Count, 50) - 1
                Assert.True(CInt(uds.Rows(i)("ID")) > 105)
            Next
            ' Clearing a filter brings back every row.
            idFilter.FilterConditions.Clear()
            ' The Text column still holds its "B" condition at this point, yet every row is
            ' expected back, so the test expects the rows to follow the filter passed in the args
            ' rather than every column's filter together.
            Invoke(f, "UltraGrid1_AfterRowFilterChanged", g, New AfterRowFilterChangedEventArgs() With {.Column = idColumn, .NewColumnFilter = idFilter})
            Assert.Equal(50001, uds.Rows.Count)
            ' The filter drop-down loses its custom and blanks entries and gets the letters.
            Dim list As New Infragistics.Win.ValueList()
            ' The list is prepared the way the grid would fill it, with its four special entries,
            ' so the handler's removals can be seen.
            list.ValueListItems.Add("(Custom)")
            list.ValueListItems.Add("(Blanks)")
            list.ValueListItems.Add("(NonBlanks)")
            list.ValueListItems.Add("(All)")
            ' ValueList is filled before the drop-down opens, so whatever the handler leaves in
            ' the list is what the user would see.
            Invoke(f, "UltraGrid1_BeforeRowFilterDropDownPopulate", g, New BeforeRowFilterDropDownPopulateEventArgs() With {.Column = textColumn, .ValueList = list})
            ' The expected result keeps (All), drops (Custom), (Blanks) and (NonBlanks), and
            ' appends the four letters B, G, M and Q in that order after it.
            Assert.Equal(New String() {"(All)", "B", "G", "M", "Q"}, list.ValueListItems.Select(Function(item) item.DisplayText).ToArray())
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub UltraDataSource1GivesAMillionRowsOnRequest()
        ' The sample's data source holds no stored records; its million rows are read-only and
        ' each value is produced when the grid asks for it.
        Dim f As New frmUltraDataSource1()
        Try
            f.Show()
            Dim uds As Infragistics.Win.UltraWinDataSource.UltraDataSource = CType(Ctl(f, "UltraDataSource1"), Infragistics.Win.UltraWinDataSource.UltraDataSource)
            Assert.Equal(1000000, uds.Rows.Count)
            Assert.Equal(11, uds.Band.Columns.Count)
            Assert.True(uds.ReadOnly)
            ' Row 5 gives 5 for Index and "5, 4" for Col3, so the values are derived from the
            ' row's position rather than read from a list.
            Assert.Equal(5, uds.Rows(5)("Index"))
            Assert.Equal("5, 4", uds.Rows(5)("Col3"))
            ' Same proves the grid is bound straight to this data source, not to a copy or a
            ' binding wrapper.
            Assert.Same(uds, Grid(f).DataSource)
            ' Closing only hides the form.
            f.Close()
            Assert.False(f.IsDisposed)
            Assert.False(f.Visible)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub UltraDataSource2SortsEditsAddsAndDeletesItsRecords()
        ' Here the data source is backed by the form's ArrayList of records, reached as dataList;
        ' sorting, edits, adds and deletes must all reach that list, which is what the later
        ' asserts read.
        Dim f As New frmUltraDataSource2()
        Try
            f.Show()
            Dim uds As Infragistics.Win.UltraWinDataSource.UltraDataSource = CType(Ctl(f, "UltraDataSource1"), Infragistics.Win.UltraWinDataSource.UltraDataSource)
            Dim g As UltraGrid = Grid(f)
            Dim records As ArrayList = CType(Ctl(f, "dataList"), ArrayList)
            ' The data source reports 100,000 rows, one per record in the list.
            Assert.Equal(100000, uds.Rows.Count)
            ' The grid (its header and first rows) lies between the title panel and the description.
            Assert.False(g.Bounds.IntersectsWith(CType(Ctl(f, "Panel1"), Control).Bounds))
            ' Sorting by Text (descending) sorts the records themselves.
            Dim band As UltraGridBand = g.DisplayLayout.Bands(0)
            ' The arguments are the column key, True for descending and False for not grouping by
            ' it; the AfterSortChange handler is then called directly with the band so the form
            ' reorders its records.
            band.SortedColumns.Add("Text", True, False)
            Invoke(f, "UltraGrid1_AfterSortChange", g, New BandEventArgs() With {.Band = band})
            For i As Integer = 1 To 200
                ' CompareOrdinal compares character codes, so for each neighbouring pair the
                ' earlier text must be greater than or equal to the later one: "B" before "A"
                ' gives a positive result and passes. Only the first 201 rows are checked.
                Assert.True(String.CompareOrdinal(uds.Rows(i - 1)("Text").ToString(), uds.Rows(i)("Text").ToString()) >= 0)
            Next
            ' An edit goes into the record.
            Dim textColumn As Infragistics.Win.UltraWinDataSource.UltraDataColumn = uds.Band.Columns("Text")
            ' The handler is given the data source's own row and column objects; reading the cell
            ' afterwards goes back through the form, so "EDITED" can only come back if the handler
            ' stored it in the record.
            Invoke(f, "UltraDataSource1_CellDataUpdating", uds, New Infragistics.Win.UltraWinDataSource.CellDataUpdatingEventArgs() With {.Row = uds.Rows(3), .Column = textColumn, .NewValue = "EDITED"})
            Assert.Equal("EDITED", uds.Rows(3)("Text"))
            ' Adding appends a record at the end; deleting removes the row's record.
            Dim adding As New Infragistics.Win.UltraWinDataSource.RowAddingEventArgs()
            ' The handler sets Index on the args: 100,000, the old row count, means the new record
            ' is placed after the last one, and the list grows to 100,001.
            Invoke(f, "UltraDataSource1_RowAdding", uds, adding)
            Assert.Equal(100000, adding.Index)
            Assert.Equal(100001, records.Count)
            Dim first As Object = records(0)
            ' After the sort reordered the list itself, data source row 0 maps to the list's first
            ' record, so deleting that row must remove exactly the object saved in first.
            Invoke(f, "UltraDataSource1_RowDeleting", uds, New Infragistics.Win.UltraWinDataSource.RowDeletingEventArgs() With {.Row = uds.Rows(0)})
            Assert.Equal(100000, records.Count)
            ' NotSame proves the record object was removed from the list, not just cleared, while
            ' the count shows only one record went.
            Assert.NotSame(first, records(0))
            ' The Text filter list offers four letter ranges.
            Dim list As New Infragistics.Win.ValueList()
            For Each text As String In New String() {"(All)", "(Custom)", "(Blanks)", "(NonBlanks)"}
                list.ValueListItems.Add(text)
            Next
            ' The args object is kept so Handled can be read after the handler returns; Handled
            ' True tells the grid to leave the list as the handler filled it.
            Dim args As New BeforeRowFilterDropDownPopulateEventArgs() With {.Column = band.Columns("Text"), .ValueList = list}
            Invoke(f, "UltraGrid1_BeforeRowFilterDropDownPopulate", g, args)
            Assert.True(args.Handled)
            ' The four special entries give way to (All) and four letter ranges that together
            ' cover A to Z.
            Assert.Equal(New String() {"(All)", "A-F", "G-K", "L-P", "Q-Z"}, list.ValueListItems.Select(Function(item) item.DisplayText).ToArray())
            ' Item 2 is the G-K range; its DataValue is a FilterCondition whose compare value is
            ' the regular expression ^[G-K], which matches text whose first character is G, H, I,
            ' J or K.
            Assert.Equal("^[G-K]", CType(list.ValueListItems(2).DataValue, FilterCondition).CompareValue)
        Finally
            f.Dispose()
        End Try
    End Sub

    ' Draws a column header through the form's draw filter and counts the dark pixels it left.
    Private Shared Function DrawHeader(ByVal filter As Infragistics.Win.IUIElementDrawFilter, ByVal g As UltraGrid, ByVal column As UltraGridColumn) As Integer
        ' Returns the count of dark pixels, so a caller can tell whether the filter drew anything;
        ' the 400 by 400 bitmap starts all white, so the count is zero if nothing is drawn.
        Using bmp As New Bitmap(400, 400)
            Using gr As Graphics = Graphics.FromImage(bmp)
                gr.Clear(Color.White)
                ' The element is given the layout's root element as parent but is not added to its
                ' children, so drawing it does not touch what the grid shows.
                Dim element As New HeaderUIElement(g.DisplayLayout.UIElement, column.Header)
                ' A 160 pixel square placed away from the bitmap edges leaves room for text turned
                ' in any direction.
                element.Rect = New Rectangle(100, 100, 160, 160)
                Dim params As New Infragistics.Win.UIElementDrawParams() With {.Graphics = gr, .Element = element, .DrawPhase = Infragistics.Win.DrawPhase.BeforeDrawImageBackground}
                ' The filter must ask for exactly the image background phase; any other phases
                ' would fail the assert before DrawElement is reached.
                Assert.Equal(Infragistics.Win.DrawPhase.BeforeDrawImageBackground, filter.GetPhasesToFilter(params))
                filter.DrawElement(Infragistics.Win.DrawPhase.BeforeDrawImageBackground, params)
            End Using
            ' The Graphics object is disposed before the pixels are read, so everything drawn has
            ' reached the bitmap.
            Dim dark As Integer = 0
            For x As Integer = 0 To 399
                For y As Integer = 0 To 399
                    ' GetBrightness returns 1 for white and 0 for black, so 0.5 separates the
                    ' white background from dark text pixels; the loop reads all 160,000 pixels.
                    If bmp.GetPixel(x, y).GetBrightness() < 0.5 Then dark += 1
                Next
            Next
            Return dark
        End Using
    End Function

    <Fact>
    Public Sub RotatedTextDrawsHeaderCaptionsInEachDirection()
        ' The form acts as the grid's draw filter itself, and seven header lines give the headers
        ' the height that turned captions need.
        Dim f As New frmRotatedText()
        Try
            f.Show()
            Dim g As UltraGrid = Grid(f, "gridRotatedHeaders")
            Assert.Same(f, g.DrawFilter)
            Assert.Equal(10, g.Rows.Count)
            Dim band As UltraGridBand = g.DisplayLayout.Bands(0)
            Assert.Equal(7, band.ColHeaderLines)
            For Each opt As String In New String() {"optHorizontal", "optVertical", "optDiagonal1", "optDiagonal2"}
                CType(Ctl(f, opt), RadioButton).Checked = True
                ' Setting Checked raises the radio button's CheckedChanged at once, so the form
                ' has switched its text direction before DrawHeader calls its draw filter.
                Dim dark As Integer = DrawHeader(f, g, band.Columns("FirstName"))
                ' Mono's libgdiplus draws no vertical (DirectionVertical) text.
                If opt <> "optVertical" Then Assert.True(dark > 0, opt)
            Next
            ' Alpha blending puts the background picture behind the grid.
            Dim check As CheckBox = CType(Ctl(f, "chkEnableAlphaBlending"), CheckBox)
            ' Turning the box on must set both the blend mode and a background image, and turning
            ' it off must clear both.
            check.Checked = True
            Assert.Equal(Infragistics.Win.AlphaBlendMode.Standard, g.AlphaBlendMode)
            Assert.NotNull(g.DisplayLayout.Appearance.ImageBackground)
            check.Checked = False
            Assert.Equal(Infragistics.Win.AlphaBlendMode.Disabled, g.AlphaBlendMode)
            Assert.Null(g.DisplayLayout.Appearance.ImageBackground)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub RowPropertiesControlsSetTheGridsRowSettings()
        ' Each control on the form maps to one row setting of the grid; the test changes a control
        ' and reads the setting, or measures a cell, right after it.
        Dim f As New frmRowProperties()
        Try
            f.Show()
            Dim g As UltraGrid = Grid(f, "gridRowProperties")
            Dim o As UltraGridOverride = g.DisplayLayout.Override
            ' The grid lies right of the options and below the title; its first row is expanded.
            Assert.True(g.Left >= CType(Ctl(f, "Panel2"), Control).Right AndAlso g.Top >= CType(Ctl(f, "Panel1"), Control).Bottom AndAlso g.Height > 100)
            Assert.True(g.Rows(0).Expanded)
            ' Row selectors take room left of the cells.
            Dim cellRect As Func(Of Rectangle) = Function()
                                                     ' DirtyChildElements makes the grid rebuild its
                                                     ' element tree on the next request, so the returned
                                                     ' rectangle reflects the latest setting; without it
                                                     ' a rectangle from before the change could be
                                                     ' returned.
                                                     g.DisplayLayout.UIElement.DirtyChildElements()
                                                     ' The second top-level row is measured because the
                                                     ' first row is expanded, and its preview line is
                                                     ' what the later assert expects to push the second
                                                     ' row down.
                                                     Return g.DisplayLayout.UIElement.GetDescendant(GetType(CellUIElement), g.Rows(1).Cells("FirstName")).Rect
                                                 End Function
            Dim withSelectors As Rectangle = cellRect()
            CType(Ctl(f, "chkRowSelectors"), CheckBox).Checked = False
            ' With row selectors off the cell starts further left, so the difference in Left is
            ' the room the selectors took.
            Assert.True(cellRect().Left < withSelectors.Left)
            CType(Ctl(f, "chkRowSelectors"), CheckBox).Checked = True
            ' Load turned row selectors and expansion indicators on; each band 0 row has its preview text.
            Assert.Equal(Infragistics.Win.DefaultableBoolean.True, o.RowSelectors)
            Assert.Equal(Infragistics.Win.UltraWinGrid.ShowExpansionIndicator.CheckOnDisplay, o.ExpansionIndicator)
            Assert.Equal("Preview", g.DisplayLayout.Bands(0).AutoPreviewField)
            Assert.True(g.Rows.Count > 0)
            Assert.Equal(Global.My.Resources.Resources.frmRowProperties_AutoPreview_Description, g.Rows(0).Cells("Preview").Value)
            Dim sizing As ComboBox = CType(Ctl(f, "cboRowSizing"), ComboBox)
            ' This combo holds enum names as text, so IndexOf looks up "Free"; if the name were
            ' missing IndexOf would give -1 and clear the selection instead.
            sizing.SelectedIndex = sizing.Items.IndexOf(RowSizing.Free.ToString())
            Assert.Equal(RowSizing.Free, o.RowSizing)
            Dim connector As ComboBox = CType(Ctl(f, "cboRowConnectorStyle"), ComboBox)
            connector.SelectedIndex = connector.Items.IndexOf(RowConnectorStyle.Solid.ToString())
            Assert.Equal(RowConnectorStyle.Solid, g.DisplayLayout.RowConnectorStyle)
            ' Each pair is a track bar and its Scroll handler; setting Value in code raises
            ' ValueChanged but not Scroll, so the handler is invoked directly to make the form
            ' read the new value.
            For Each pair As String() In New String()() {New String() {"trbRowSpacingBefore", "trbRowSpacingBefore_Scroll"}, New String() {"trbRowSpacingAfter", "trbRowSpacingAfter_Scroll"}, New String() {"trbDefaultRowHeight", "trbDefaultRowHeight_Scroll"}}
                Dim bar As TrackBar = CType(Ctl(f, pair(0)), TrackBar)
                bar.Value = 30
                Invoke(f, pair(1), bar, EventArgs.Empty)
            Next
            ' All three settings end up at 30, the value given to each bar.
            Assert.Equal(30, o.RowSpacingBefore)
            Assert.Equal(30, o.RowSpacingAfter)
            Assert.Equal(30, o.DefaultRowHeight)
            ' The rectangle is taken before the preview is turned on, so the next assert compares
            ' the same cell in both states.
            Dim withoutPreview As Rectangle = cellRect()
            CType(Ctl(f, "chkAutoPreview"), CheckBox).Checked = True
            Assert.True(g.DisplayLayout.Bands(0).AutoPreviewEnabled)
            ' A preview line under the first row moves the second one down.
            Assert.True(cellRect().Top > withoutPreview.Top)
            ' Turning the preview on also limits each preview to two lines.
            Assert.Equal(2, g.DisplayLayout.Bands(0).AutoPreviewMaxLines)
            Dim alternate As CheckBox = CType(Ctl(f, "chkAlternateRowColor"), CheckBox)
            alternate.Checked = True
            ' Alternate rows get a cyan back color; the drawing check below confirms the grid
            ' really paints it.
            Assert.Equal(Color.Cyan, o.RowAlternateAppearance.BackColor)
            ' The second row is drawn cyan.
            g.DisplayLayout.UIElement.DirtyChildElements()
            Dim second As Rectangle = g.DisplayLayout.UIElement.GetDescendant(GetType(CellUIElement), g.Rows(1).Cells("FirstName")).Rect
            Using picture As New Bitmap(g.Width, g.Height)
                ' DrawToBitmap paints the grid as it would appear on screen, without needing the
                ' window to be visible on the desktop.
                g.DrawToBitmap(picture, New Rectangle(0, 0, g.Width, g.Height))
                ' The pixel three points in from the cell's top right corner avoids the border and
                ' the text at the cell's left. ToArgb is compared because a named color such as
                ' Color.Cyan is not Equal to the same color read from a bitmap.
                Assert.Equal(Color.Cyan.ToArgb(), picture.GetPixel(second.Right - 3, second.Top + 3).ToArgb())
            End Using
            ' Turning the option off and on again re-applies the alternate appearance, after which
            ' its fore color is also checked.
            alternate.Checked = False
            alternate.Checked = True
            Assert.Equal(Color.DarkBlue, o.RowAlternateAppearance.ForeColor)
            CType(Ctl(f, "chkRowSelectors"), CheckBox).Checked = False
            Assert.Equal(Infragistics.Win.DefaultableBoolean.False, o.RowSelectors)
            CType(Ctl(f, "chkExpansionIndicators"), CheckBox).Checked = False
            Assert.Equal(Infragistics.Win.UltraWinGrid.ShowExpansionIndicator.Never, o.ExpansionIndicator)
            CType(Ctl(f, "chkEnableAlphaBlending"), CheckBox).Checked = True
            Assert.Equal(Infragistics.Win.AlphaBlendMode.Standard, g.AlphaBlendMode)
            Assert.NotNull(g.DisplayLayout.Appearance.ImageBackground)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ExtendedMatchingFindsRowsByTypedLetters()
        ' The 10 second bound allows a slow test machine while still failing if every child row
        ' were built when the form loads.
        Dim f As New frmExtendedMatching()
        Try
            ' The 5,000 travelers, each with a child flight, bind in seconds (child rows are made when first asked for).
            Dim watch As Stopwatch = Stopwatch.StartNew()
            f.Show()
            Assert.InRange(watch.Elapsed.TotalSeconds, 0, 10)
            Dim g As UltraGrid = Grid(f, "gridSearch")
            Assert.NotNull(g)
            Assert.NotNull(g.Rows)
            ' The grid's root rows are the 5,000 travelers; child flights are not counted here.
            Assert.Equal(5000, g.Rows.Count)
            ' First letter: K moves to a traveler whose last name starts with K.
            Invoke(f, "gridSearch_KeyDown", g, New KeyEventArgs(Keys.K))
            Dim first As UltraGridRow = g.ActiveRow
            Assert.StartsWith("K", first.Cells("LastName").Text)
            ' A second K must still land on a last name starting with K, whether the search moved
            ' on or stayed.
            Invoke(f, "gridSearch_KeyDown", g, New KeyEventArgs(Keys.K))
            Assert.StartsWith("K", g.ActiveRow.Cells("LastName").Text)
            ' Whole word: the letters gather until the timer fires, then the row is found.
            CType(Ctl(f, "optMatchWord"), RadioButton).Checked = True
            Invoke(f, "gridSearch_KeyDown", g, New KeyEventArgs(Keys.N))
            Invoke(f, "gridSearch_KeyDown", g, New KeyEventArgs(Keys.O))
            Dim timer As Timer = CType(Ctl(f, "Timer1"), Timer)
            Assert.True(timer.Enabled)
            ' The tick handler is called directly so the test does not wait for the timer's
            ' interval; it must stop the timer and then search for the gathered letters, which
            ' finds Nolan.
            Invoke(f, "Timer1_Tick", timer, EventArgs.Empty)
            Assert.False(timer.Enabled)
            Assert.Equal("Nolan", g.ActiveRow.Cells("LastName").Text)
            Assert.True(g.ActiveRow.Selected)
            ' Alpha blending on and off.
            Dim check As CheckBox = CType(Ctl(f, "chkEnableAlphaBlending"), CheckBox)
            check.Checked = True
            ' This form uses CopyWithAlpha where other samples use Standard or Enabled, so each
            ' form's chosen mode is checked separately.
            Assert.Equal(Infragistics.Win.AlphaBlendMode.CopyWithAlpha, g.AlphaBlendMode)
            check.Checked = False
            Assert.Null(g.DisplayLayout.Appearance.ImageBackground)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub UltraDropDownPickFillsTheNewDetailRow()
        ' Band 2's ProductID column uses the UltraDropDown as its value list; the drop-down
        ' control itself stays hidden and appears only through the cell.
        Dim f As New frmUltraDropDown()
        Try
            f.Show()
            Dim g As UltraGrid = Grid(f, "ultraGrid1")
            Dim dropDown As UltraDropDown = CType(Ctl(f, "UltraDropDown1"), UltraDropDown)
            Assert.Same(dropDown, g.DisplayLayout.Bands(2).Columns("ProductID").ValueList)
            ' The form's Load leaves the new detail row active, so the test picks it up through
            ' ActiveRow instead of searching for it.
            Assert.False(dropDown.Visible)
            ' Load added a detail row under the first invoice and made it active.
            Dim added As UltraGridRow = g.ActiveRow
            Assert.Equal(2, added.Band.Index)
            ' Editing the Product cell lists the drop-down's rows; picking Sprocket fills the detail.
            g.ActiveCell = added.Cells("ProductID")
            ' PerformAction returns True when the grid entered edit mode; a value list column then
            ' shows a ComboBox editor among the grid's child controls, and Single fails if there
            ' is not exactly one.
            Assert.True(g.PerformAction(UltraGridAction.EnterEditMode))
            Dim list As ComboBox = g.Controls.OfType(Of ComboBox)().Single()
            Assert.Equal("Sprocket", list.GetItemText(list.Items(2)))
            ' The drop-down tells it is dropped down while the cell's list is.
            Invoke(list, "OnDropDown", EventArgs.Empty)
            Assert.True(dropDown.IsDroppedDown)
            list.SelectedIndex = 2
            Invoke(list, "OnSelectionChangeCommitted", EventArgs.Empty)
            Invoke(list, "OnDropDownClosed", EventArgs.Empty)
            Assert.False(dropDown.IsDroppedDown)
            ' Leaving edit mode commits the chosen value, after which the form has filled
            ' Description, Quantity and Total from the chosen product.
            g.PerformAction(UltraGridAction.ExitEditMode)
            Assert.Equal("Sprocket", added.Cells("ProductID").Text)
            Assert.Equal("SKU# SKU-1003", added.Cells("Description").Value)
            Assert.Equal(1, added.Cells("Quantity").Value)
            ' With Quantity 1 the Total equals the single unit amount of 0.95, held as a Decimal.
            Assert.Equal(0.95D, added.Cells("Total").Value)
            CType(Ctl(f, "chkEnableAlphaBlending"), CheckBox).Checked = True
            Assert.Equal(Infragistics.Win.AlphaBlendMode.Enabled, g.AlphaBlendMode)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub XsdToolTipsShowTheEnforcedSchemaOfAColumn()
        ' Price in band 1 uses a masked editor, so the schema's rules for that column are in force
        ' when the grid loads.
        Dim f As New frmXSD()
        Try
            f.Show()
            Dim g As UltraGrid = Grid(f, "ultraGrid1")
            Assert.Equal(3, g.Rows.Count)
            Assert.IsType(Of Infragistics.Win.EditorWithMask)(g.DisplayLayout.Bands(1).Columns("Price").Editor)
            ' The mouse over the Price header makes the form its tool tip item.
            Dim header As New HeaderUIElement(g.DisplayLayout.UIElement, g.DisplayLayout.Bands(1).Columns("Price").Header)
            Dim text As New Infragistics.Win.TextUIElement(header, "Price")
            ' The handler receives the text element, yet it is the header's ToolTipItem that is
            ' set, so the handler climbs from the element under the mouse to the header.
            Invoke(f, "ultraGrid1_MouseEnterElement", g, New Infragistics.Win.UIElementEventArgs(text))
            Assert.Same(f, header.ToolTipItem)
            ' The form implements IToolTipItem; the grid calls GetToolTipInfo on it when the tip
            ' is due, and the test calls it directly.
            Dim item As Infragistics.Win.IToolTipItem = f
            ' No schema enforced yet: no tool tip text.
            Assert.Equal("", item.GetToolTipInfo(Point.Empty, text, Nothing, New Infragistics.Win.ToolTipInfo()).ToolTipText)
            ' PerformClick raises the button's Click, so enforcing the schema goes through the
            ' same handler a user click would run.
            CType(Ctl(f, "btnEnforceXsd"), Infragistics.Win.Misc.UltraButton).PerformClick()
            Dim info As Infragistics.Win.ToolTipInfo = item.GetToolTipInfo(Point.Empty, text, Nothing, New Infragistics.Win.ToolTipInfo())
            Assert.StartsWith("Price:", info.ToolTipText)
            ' The text shows the schema fragment for Price, including its minimum value
            ' restriction, in a 9 point font.
            Assert.Contains("<xs:minInclusive value=""0.99"" />", info.ToolTipText)
            Assert.Equal(9.0F, info.Font.Size)
            CType(Ctl(f, "btnClearXsd"), Infragistics.Win.Misc.UltraButton).PerformClick()
            Assert.Equal("", item.GetToolTipInfo(Point.Empty, text, Nothing, New Infragistics.Win.ToolTipInfo()).ToolTipText)
            ' Leaving the element must remove the form as the header's tool tip item again.
            Invoke(f, "ultraGrid1_MouseLeaveElement", g, New Infragistics.Win.UIElementEventArgs(text))
            Assert.Null(header.ToolTipItem)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub PrintDemoSetsUpCardsGroupingAndThePrintJob()
        ' Each control on this form feeds one card, grouping or print setting; the print part
        ' calls the grid's InitializePrint handler with args the test builds, so no printer is
        ' needed.
        Dim f As New frmPrintDemo()
        Try
            f.Show()
            Dim g As UltraGrid = Grid(f, "gridPrintDemo")
            Dim band As UltraGridBand = g.DisplayLayout.Bands(0)
            Assert.True(g.Rows.Count > 0)
            ' Card view styles and the card area limits.
            Dim cardStyle As ComboBox = CType(Ctl(f, "cboCardStyle"), ComboBox)
            ' Unlike the RowProperties combos, this combo holds the CardStyle values themselves,
            ' so an enum value is assigned rather than its name.
            cardStyle.SelectedItem = Infragistics.Win.UltraWinGrid.CardStyle.Compressed
            Assert.True(band.CardView)
            Assert.Equal(Infragistics.Win.UltraWinGrid.CardStyle.Compressed, band.CardSettings.Style)
            ' The text boxes are read as numbers when their text changes, so assigning Text sets
            ' the card area limits at once.
            CType(Ctl(f, "txtMaxRows"), TextBox).Text = "3"
            CType(Ctl(f, "txtMaxCols"), TextBox).Text = "4"
            Assert.Equal(3, band.CardSettings.MaxCardAreaRows)
            Assert.Equal(4, band.CardSettings.MaxCardAreaCols)
            ' Index 0 is the entry that turns card view off.
            cardStyle.SelectedIndex = 0
            Assert.False(band.CardView)
            ' Group-by rows.
            CType(Ctl(f, "checkBoxGroupByRow"), Infragistics.Win.UltraWinEditors.UltraCheckEditor).Checked = True
            Assert.Equal(ViewStyleBand.OutlookGroupBy, g.DisplayLayout.ViewStyleBand)
            ' The print job: the grid's InitializePrint takes the page range, orientation and header.
            CType(Ctl(f, "txtPageRangeStart"), TextBox).Text = "1"
            CType(Ctl(f, "txtPageRangeEnd"), TextBox).Text = "2"
            CType(Ctl(f, "txtFitWidthToPages"), TextBox).Text = "1"
            CType(Ctl(f, "chkPageHeaderImage"), CheckBox).Checked = True
            CType(Ctl(f, "chkPortrait"), CheckBox).Checked = True
            Dim document As UltraGridPrintDocument = CType(Ctl(f, "UltraGridPrintDocument1"), UltraGridPrintDocument)
            ' A fresh PrintDocument and layout info are passed so the handler can write the page
            ' range, orientation and header into them and the asserts can read them back.
            Dim args As New CancelablePrintEventArgs() With {.DefaultLogicalPageLayoutInfo = New LogicalPageLayoutInfo(), .PrintDocument = New System.Drawing.Printing.PrintDocument()}
            Invoke(f, "gridPrintDemo_InitializePrint", g, args)
            ' Pages 1 to 2 switch the printer settings to SomePages and set ToPage 2; without
            ' SomePages the page range would be ignored when printing.
            Assert.Equal(System.Drawing.Printing.PrintRange.SomePages, args.PrintDocument.PrinterSettings.PrintRange)
            Assert.Equal(2, args.PrintDocument.PrinterSettings.ToPage)
            Assert.Equal(1, args.DefaultLogicalPageLayoutInfo.FitWidthToPages)
            Assert.NotNull(args.DefaultLogicalPageLayoutInfo.PageHeaderAppearance.ImageBackground)
            ' The preview dialog takes the zoom and the window title.
            CType(Ctl(f, "txtPreviewWindowTitle"), TextBox).Text = "Flights"
            Dim preview As Infragistics.Win.Printing.UltraPrintPreviewDialog = CType(Ctl(f, "UltraPrintPreviewDialog1"), Infragistics.Win.Printing.UltraPrintPreviewDialog)
            ' The preview dialog's Load handler sets the zoom and copies the window title text
            ' into the print document's name.
            Invoke(f, "UltraPrintPreviewDialog1_Load", preview, EventArgs.Empty)
            ' The precision of 3 rounds both values to three decimal places before comparing, so a
            ' zoom of 1.0004 would still pass.
            Assert.Equal(1.0, preview.PreviewSettings.Zoom, 3)
            Assert.Equal("Flights", document.DocumentName)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub LayoutsSwapAndResetTheTwoGridsLayouts()
        ' Two grids start with different layouts: gridOne with raised row connectors and a cell
        ' padding of 4, gridTwo with the defaults.
        Dim f As New frmLayouts()
        Try
            f.Show()
            Dim one As UltraGrid = Grid(f, "gridOne")
            Dim two As UltraGrid = Grid(f, "gridTwo")
            Assert.Equal(RowConnectorStyle.Raised, one.DisplayLayout.RowConnectorStyle)
            Assert.Equal(4, one.DisplayLayout.Override.CellPadding)
            Assert.Equal(RowConnectorStyle.Default, two.DisplayLayout.RowConnectorStyle)
            Assert.True(one.Rows(0).Expanded)
            ' Swap exchanges the layouts whole: gridTwo gains the raised connectors, padding 4 and
            ' fixed row sizing, while gridOne drops to the defaults and padding 0.
            CType(Ctl(f, "cmdSwap"), Button).PerformClick()
            Assert.Equal(RowConnectorStyle.Raised, two.DisplayLayout.RowConnectorStyle)
            Assert.Equal(4, two.DisplayLayout.Override.CellPadding)
            Assert.Equal(RowSizing.Fixed, two.DisplayLayout.Override.RowSizing)
            Assert.Equal(RowConnectorStyle.Default, one.DisplayLayout.RowConnectorStyle)
            Assert.Equal(0, one.DisplayLayout.Override.CellPadding)
            ' Reset restores each grid's starting layout, not a copy of the other's.
            CType(Ctl(f, "cmdReset"), Button).PerformClick()
            Assert.Equal(RowConnectorStyle.Raised, one.DisplayLayout.RowConnectorStyle)
            Assert.Equal(RowConnectorStyle.Default, two.DisplayLayout.RowConnectorStyle)
            ' Closing only hides the form.
            f.Close()
            ' As in the other hiding forms, the close is cancelled and the form is left for
            ' Dispose.
            Assert.False(f.IsDisposed)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub RotatedHeadersGroupsTheFlightColumnsAndTurnsTheHeaders()
        ' Band 1 has two levels and two groups; the first holds three columns and the second all
        ' the others, so every column of the band sits in one of the groups.
        Dim f As New frmRotatedHeaders()
        Try
            f.Show()
            Dim g As UltraGrid = Grid(f, "ultraGrid1")
            Dim flights As UltraGridBand = g.DisplayLayout.Bands(1)
            Assert.Equal(2, flights.LevelCount)
            Assert.Equal(2, flights.Groups.Count)
            Assert.Equal(3, flights.Groups(0).Columns.Count)
            Assert.Equal(flights.Columns.Count - 3, flights.Groups(1).Columns.Count)
            ' Vertical band headers; the angle box is off while vertical.
            CType(Ctl(f, "cbBandVertical"), CheckBox).Checked = True
            ' Same proves the form assigns the library's shared Vertical orientation object rather
            ' than building its own; while it is set, the angle box is disabled because an angle
            ' has no meaning for vertical text.
            Assert.Same(Infragistics.Win.TextOrientationInfo.Vertical, g.DisplayLayout.Bands(0).Header.TextOrientation)
            Assert.False(CType(Ctl(f, "nudBandAngle"), NumericUpDown).Enabled)
            ' Angled column and group headers.
            CType(Ctl(f, "nudColumnAngle"), NumericUpDown).Value = 45
            Assert.Equal(45, g.DisplayLayout.Override.ColumnHeaderTextOrientation.Degrees)
            CType(Ctl(f, "nudGroupAngle"), NumericUpDown).Value = 30
            Assert.Equal(30, g.DisplayLayout.Override.GroupHeaderTextOrientation.Degrees)
            CType(Ctl(f, "cbGroupVertical"), CheckBox).Checked = True
            ' The vertical group box changes only the flow direction, and the test does not check
            ' whether the 30 degree angle remains.
            Assert.Equal(Infragistics.Win.TextFlowDirection.Vertical, g.DisplayLayout.Override.GroupHeaderTextOrientation.FlowDirection)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub SpecialEffectsPulsesBlinksAndFadesIn()
        Dim f As New frmSpecialEffects()
        ' The timer variable lives outside Try so Finally can stop it even when an assert fails
        ' partway through.
        Dim timer As Timer = Nothing
        Try
            f.Show()
            Dim g As UltraGrid = Grid(f, "gridSpecialEffects")
            timer = CType(Ctl(f, "Timer1"), Timer)
            Dim effect As ComboBox = CType(Ctl(f, "cboCellEffect"), ComboBox)
            ' Pulsing: the first name cell gets active and its alpha level steps up and down on each tick.
            effect.SelectedIndex = effect.Items.IndexOf("Pulsing")
            Assert.True(timer.Enabled)
            Dim cell As UltraGridCell = g.ActiveCell
            Assert.Equal("FirstName", cell.Column.Key)
            Assert.Equal(20, CInt(cell.Appearance.AlphaLevel))
            Assert.Equal("Pulsing", effect.Text)
            Assert.Same(cell, g.ActiveCell)
            ' Each tick moves the alpha level by 20: 20 goes to 40 and the next tick brings it
            ' back to 20, so the level swings between the two.
            Invoke(f, "Timer1_Tick", timer, EventArgs.Empty)
            Assert.Equal(40, CInt(cell.Appearance.AlphaLevel))
            Invoke(f, "Timer1_Tick", timer, EventArgs.Empty)
            Assert.Equal(20, CInt(cell.Appearance.AlphaLevel))
            ' Blinking: every third tick switches the cell's text on or off.
            effect.SelectedIndex = effect.Items.IndexOf("Blinking")
            ' Blinking switches the text only every third tick, so three ticks show it opaque and
            ' three more make it transparent.
            For i As Integer = 1 To 3
                Invoke(f, "Timer1_Tick", timer, EventArgs.Empty)
            Next
            Assert.Equal(Infragistics.Win.Alpha.Opaque, cell.Appearance.ForegroundAlpha)
            For i As Integer = 1 To 3
                Invoke(f, "Timer1_Tick", timer, EventArgs.Empty)
            Next
            Assert.Equal(Infragistics.Win.Alpha.Transparent, cell.Appearance.ForegroundAlpha)
            ' None stops the timer, so no further ticks change the cell.
            effect.SelectedIndex = effect.Items.IndexOf("None")
            Assert.False(timer.Enabled)
            ' Leaving the cell puts its alpha level back.
            Invoke(f, "gridSpecialEffects_BeforeCellDeactivate", g, New System.ComponentModel.CancelEventArgs())
            Assert.Equal(192, CInt(cell.Appearance.AlphaLevel))
            ' Expanding a row fades its child rows in, ending at level 190.
            CType(Ctl(f, "chkEnableExpand"), CheckBox).Checked = True
            Dim row As UltraGridRow = g.Rows(0)
            ' The handler is invoked directly and the level is read at once, so the fade must have
            ' reached 190 by the time the handler returns.
            Invoke(f, "gridSpecialEffects_AfterRowExpanded", g, New RowEventArgs() With {.Row = row})
            Assert.Equal(190, CInt(row.GetChild(ChildRow.First).Appearance.AlphaLevel))
        Finally
            ' Stopping the timer before Dispose keeps a tick from firing on a form being torn
            ' down.
            If timer IsNot Nothing Then timer.Enabled = False
            f.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Returns the list's item keys in display order, since the band order is what the asserts
    ''' compare.
    ''' </summary>
    Private Shared Function ListKeys(ByVal f As Form) As String()
        Dim list As Infragistics.Win.UltraWinListView.UltraListView = CType(Ctl(f, "ultraListView1"), Infragistics.Win.UltraWinListView.UltraListView)
        Dim keys As New List(Of String)
        For i As Integer = 0 To list.Items.Count - 1
            keys.Add(list.Items(i).Key)
        Next
        Return keys.ToArray()
    End Function

    <Fact>
    Public Sub SiblingBandOrderMovesChildBandsAndListsTheirOrder()
        Dim f As New frmSiblingBandOrder()
        Try
            ' ShowMe (the samples' own start) fills the list.
            f.ShowMe(Nothing)
            Dim g As UltraGrid = Grid(f, "ultraGrid1")
            Assert.Equal(New String() {"Band 0", "Child Band 1", "Child Band 2", "Child Band 3"}, ListKeys(f))
            ' Each editor's value becomes its band's VisiblePosition among its siblings; moving
            ' Child Band 3 to 0 and Child Band 1 to 2 leaves the list reading Band 0, Child Band
            ' 3, Child Band 2, Child Band 1.
            CType(Ctl(f, "uneChild3"), Infragistics.Win.UltraWinEditors.UltraNumericEditor).Value = 1
            CType(Ctl(f, "uneChild3"), Infragistics.Win.UltraWinEditors.UltraNumericEditor).Value = 0
            CType(Ctl(f, "uneChild1"), Infragistics.Win.UltraWinEditors.UltraNumericEditor).Value = 2
            Assert.Equal(2, g.DisplayLayout.Bands("Child Band 1").VisiblePosition)
            Assert.Equal(New String() {"Band 0", "Child Band 3", "Child Band 2", "Child Band 1"}, ListKeys(f))
            ' Reset puts every band back; the editors follow the bands.
            CType(Ctl(f, "btnReset"), Infragistics.Win.Misc.UltraButton).PerformClick()
            Assert.Equal(New String() {"Band 0", "Child Band 1", "Child Band 2", "Child Band 3"}, ListKeys(f))
            Assert.Equal(0, CInt(CType(Ctl(f, "uneChild1"), Infragistics.Win.UltraWinEditors.UltraNumericEditor).Value))
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub FixedHeadersOptionsSetTheGridsFixedHeaderSettings()
        ' The sample starts with fixed headers on, band 2's ProductID header fixed and a light
        ' yellow fixed header appearance.
        Dim f As New frmFixedHeaders()
        Try
            f.Show()
            Dim g As UltraGrid = Grid(f)
            Dim o As UltraGridOverride = g.DisplayLayout.Override
            Assert.True(g.DisplayLayout.UseFixedHeaders)
            Assert.True(g.DisplayLayout.Bands(2).Columns("ProductID").Header.Fixed)
            Assert.Equal(Color.LightYellow, o.FixedHeaderAppearance.BackColor)
            ' The indicator combo: None also keeps column swapping within groups.
            Dim indicator As ComboBox = CType(Ctl(f, "comboBoxFixedHeaderIndicator"), ComboBox)
            ' This combo holds the enum values; choosing None also limits column swapping to
            ' within groups, and choosing Button puts swapping back to Default.
            indicator.SelectedItem = FixedHeaderIndicator.None
            Assert.Equal(FixedHeaderIndicator.None, o.FixedHeaderIndicator)
            Assert.Equal(AllowColSwapping.WithinGroup, o.AllowColSwapping)
            indicator.SelectedItem = FixedHeaderIndicator.Button
            Assert.Equal(AllowColSwapping.Default, o.AllowColSwapping)
            CType(Ctl(f, "comboBoxViewStyle"), ComboBox).SelectedItem = ViewStyleBand.Horizontal
            Assert.Equal(ViewStyleBand.Horizontal, g.DisplayLayout.ViewStyleBand)
            ' The separator color comes from the color picker.
            CType(Ctl(f, "ultraColorPicker1"), Infragistics.Win.UltraWinEditors.UltraColorPicker).Color = Color.Red
            Assert.Equal(Color.Red, o.FixedCellSeparatorColor)
            ' Turning fixed headers off disables the band settings.
            CType(Ctl(f, "chkFixedHeaders"), CheckBox).Checked = False
            Assert.False(g.DisplayLayout.UseFixedHeaders)
            Assert.False(CType(Ctl(f, "groupBoxFixedHeaderBandSettings"), Control).Enabled)
            ' The appearance buttons open the picker on the fixed header appearance.
            Invoke(f, "ButtonFixedHeaderAppearance_Click", f, EventArgs.Empty)
            Dim picker As frmAppearancePicker = CType(Ctl(f, "appearancePickerForm"), frmAppearancePicker)
            Try
                Assert.True(picker.Visible)
                ' Same proves the picker edits the grid's live appearance object, not a copy, so
                ' changes made in it show in the grid.
                Assert.Same(o.FixedHeaderAppearance, CType(Ctl(picker, "propertyGrid"), PropertyGrid).SelectedObject)
            Finally
                ' The picker is a separate form, disposed in its own Finally so it is freed even
                ' if the Same assert fails.
                picker.Dispose()
            End Try
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ViewStylesOptionsSwitchTheGridsViewAndLooks()
        ' The sample starts single-band with an Outlook group-by view; the test then switches the
        ' view and turns on each look option in turn.
        Dim f As New frmViewStyles()
        Try
            f.Show()
            Dim g As UltraGrid = Grid(f)
            Dim dl As UltraGridLayout = g.DisplayLayout
            ' Each shuttle row counts its flights.
            Assert.True(g.Rows.Count > 0)
            ' The Num_Of_Flights cell of the first shuttle must equal the number of child flight
            ' rows, so the form counts the child rows into the cell.
            Assert.Equal(g.Rows(0).ChildBands(0).Rows.Count, g.Rows(0).Cells("Num_Of_Flights").Value)
            Assert.Equal(Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand, dl.ViewStyle)
            Assert.Equal(ViewStyleBand.OutlookGroupBy, dl.ViewStyleBand)
            ' Multi-band and horizontal: some columns are hidden, the card view boxes are on.
            CType(Ctl(f, "optMultiBand"), RadioButton).Checked = True
            CType(Ctl(f, "optHorizontal"), RadioButton).Checked = True
            Assert.Equal(Infragistics.Win.UltraWinGrid.ViewStyle.MultiBand, dl.ViewStyle)
            Assert.Equal(ViewStyleBand.Horizontal, dl.ViewStyleBand)
            Assert.True(dl.Bands(1).Columns(0).Hidden)
            Assert.True(CType(Ctl(f, "chkBand1CardView"), CheckBox).Enabled)
            ' Settings: spacing, borders, colors, background, alpha.
            CType(Ctl(f, "chkSpacing"), CheckBox).Checked = True
            ' One check box sets two spacings: 10 between cells and 20 between bands.
            Assert.Equal(10, dl.Override.CellSpacing)
            Assert.Equal(20, dl.InterBandSpacing)
            CType(Ctl(f, "chkBorders"), CheckBox).Checked = True
            Assert.Equal(Infragistics.Win.UIElementBorderStyle.Inset, dl.Override.BorderStyleCell)
            CType(Ctl(f, "chkColors"), CheckBox).Checked = True
            Dim color1 As Button = CType(Ctl(f, "btnColor1"), Button)
            Assert.True(color1.Enabled)
            ' The first color button sets the layout's back color to light blue; it is only
            ' enabled once the colors box is checked.
            color1.PerformClick()
            Assert.Equal(Color.LightBlue, dl.Appearance.BackColor)
            CType(Ctl(f, "chkBackground"), CheckBox).Checked = True
            Assert.NotNull(dl.Appearance.ImageBackground)
            CType(Ctl(f, "chkAlphaBlend"), CheckBox).Checked = True
            ' Alpha blending gives every row an alpha level of 128.
            Assert.Equal(128, CInt(dl.Override.RowAppearance.AlphaLevel))
            ' Compact group-by box groups by the first columns.
            CType(Ctl(f, "chkGroupByBoxCompactStyle"), CheckBox).Checked = True
            Assert.Equal(GroupByBoxStyle.Compact, dl.GroupByBox.Style)
            Assert.True(dl.Bands(0).SortedColumns.Contains(dl.Bands(0).Columns(0)))
            CType(Ctl(f, "chkMergedCells"), CheckBox).Checked = True
            Assert.Equal(MergedCellStyle.Always, dl.Override.MergedCellStyle)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ViewStylesCardViewBoxesShowABandsRowsAsCards()
        ' Card view is checked through the row elements' rectangles, so the grid must have laid
        ' the rows out before each measurement.
        Dim f As New frmViewStyles()
        Try
            f.Show()
            Dim g As UltraGrid = Grid(f)
            ' The plain row height is measured before card view is turned on and used as the unit
            ' for card heights: with a row height of 20 a card is expected to be 82 high.
            Dim line As Integer = g.Rows(0).GetUIElement().Rect.Height
            CType(Ctl(f, "chkBand0CardView"), CheckBox).Checked = True
            ' A card a shuttle: its caption and a line a shown column; the cards fill a column of the card area, then the next.
            Dim first As Rectangle = g.Rows(0).GetUIElement().Rect
            Dim second As Rectangle = g.Rows(1).GetUIElement().Rect
            Dim last As Rectangle = g.Rows(g.Rows.Count - 1).GetUIElement().Rect
            Assert.Equal(4 * line + 2, first.Height)
            ' Equal X and a larger Y place the second card under the first in the same column of
            ' cards; the last card lies right of the first, so the cards fill a column before
            ' starting the next.
            Assert.Equal(first.X, second.X)
            Assert.True(second.Y > first.Bottom)
            Assert.True(last.X > first.Right)
            ' A press in the middle of the second card makes its row active, so cards still take
            ' mouse input as rows do.
            PressAt(g, g.Rows(1).GetUIElement())
            Assert.Same(g.Rows(1), g.ActiveRow)
            ' Multi band: an expanded shuttle's flights show as cards under it.
            CType(Ctl(f, "chkBand0CardView"), CheckBox).Checked = False
            CType(Ctl(f, "optMultiBand"), RadioButton).Checked = True
            CType(Ctl(f, "chkBand1CardView"), CheckBox).Checked = True
            g.Rows(0).Expanded = True
            Dim flight As Rectangle = g.Rows(0).ChildBands(0).Rows(0).GetUIElement().Rect
            Assert.True(flight.Height > 3 * line)
            Assert.True(flight.Y > g.Rows(0).GetUIElement().Rect.Bottom)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub PrintDemoCardStyleAndMaxRowsAndColumnsLayTheCardsOut()
        Dim f As New frmPrintDemo()
        Try
            f.Show()
            Dim g As UltraGrid = Grid(f, "gridPrintDemo")
            ' Index 2 of the card style combo turns card view on for band 0.
            CType(Ctl(f, "cboCardStyle"), ComboBox).SelectedIndex = 2
            Assert.True(g.DisplayLayout.Bands(0).CardView)
            ' Room for two cards one above the other; with one row and one column of cards the second card is
            ' scrolled out of the card area until its row is made active.
            Dim first As Rectangle = g.Rows(0).GetUIElement().Rect
            Assert.True(g.Rows(1).GetUIElement().Rect.Y > first.Bottom)
            CType(Ctl(f, "txtMaxRows"), TextBox).Text = "1"
            CType(Ctl(f, "txtMaxCols"), TextBox).Text = "1"
            ' GetUIElement returns Nothing for a row that has no element on screen, so with one
            ' card row and one card column the second card is off the card area.
            Assert.Null(g.Rows(1).GetUIElement())
            ' Making row 1 active scrolls the card area to it: its card takes the first card's
            ' exact rectangle and row 0 has no element any more.
            g.ActiveRow = g.Rows(1)
            Assert.Equal(first, g.Rows(1).GetUIElement().Rect)
            Assert.Null(g.Rows(0).GetUIElement())
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub MergedCellsCombosSetTheOverrideAndColumnMergeSettings()
        ' The sample sorts by Country on load, the condition under which OnlyWhenSorted merges
        ' cells.
        Dim f As New frmMergedCells()
        Try
            f.Show()
            Dim g As UltraGrid = Grid(f)
            Dim band As UltraGridBand = g.DisplayLayout.Bands(0)
            Assert.True(g.Rows.Count > 0)
            Assert.Equal("Country", band.SortedColumns(0).Key)
            ' These combos take the enum values directly, and each change goes straight to the
            ' grid's override.
            CType(Ctl(f, "ultraComboEditorOverrideMergedCellStyle"), Infragistics.Win.UltraWinEditors.UltraComboEditor).Value = MergedCellStyle.OnlyWhenSorted
            Assert.Equal(MergedCellStyle.OnlyWhenSorted, g.DisplayLayout.Override.MergedCellStyle)
            CType(Ctl(f, "ultraComboEditorOverrideMergedCellContentArea"), Infragistics.Win.UltraWinEditors.UltraComboEditor).Value = MergedCellContentArea.VirtualRect
            Assert.Equal(MergedCellContentArea.VirtualRect, g.DisplayLayout.Override.MergedCellContentArea)
            ' Pick the City column, then set its own merge settings.
            Dim columns As Infragistics.Win.UltraWinEditors.UltraComboEditor = CType(Ctl(f, "ultraComboEditorColumn"), Infragistics.Win.UltraWinEditors.UltraComboEditor)
            ' The column combo's value is the column object itself; picking one enables the
            ' column-level editors, which then act only on that column.
            columns.Value = band.Columns("City")
            Assert.True(CType(Ctl(f, "ultraComboEditorColumnMergedCellStyle"), Control).Enabled)
            CType(Ctl(f, "ultraComboEditorColumnMergedCellStyle"), Infragistics.Win.UltraWinEditors.UltraComboEditor).Value = MergedCellStyle.Always
            CType(Ctl(f, "ultraComboEditorColumnMergedCellEvaluationType"), Infragistics.Win.UltraWinEditors.UltraComboEditor).Value = MergedCellEvaluationType.MergeSameText
            Assert.Equal(MergedCellStyle.Always, band.Columns("City").MergedCellStyle)
            Assert.Equal(MergedCellEvaluationType.MergeSameText, band.Columns("City").MergedCellEvaluationType)
            ' Country keeps Default, so the column editors changed City alone.
            Assert.Equal(MergedCellStyle.Default, band.Columns("Country").MergedCellStyle)
            ' The column's appearance button opens the picker on that column's merged cell appearance.
            Invoke(f, "UltraButtonColumnMergedCellAppearance_Click", f, EventArgs.Empty)
            Dim picker As frmAppearancePicker = CType(Ctl(f, "appearancePickerForm"), frmAppearancePicker)
            Try
                ' The picker must show City's own merged cell appearance, the column chosen in the
                ' combo.
                Assert.Same(band.Columns("City").MergedCellAppearance, CType(Ctl(picker, "propertyGrid"), PropertyGrid).SelectedObject)
            Finally
                picker.Dispose()
            End Try
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub FixedRowsEditorsSetTheFixedRowSettings()
        ' The first two customers start fixed, and FixedRows keeps them in row order, so its
        ' second entry is the grid's second row.
        Dim f As New frmFixedRows()
        Try
            f.Show()
            Dim g As UltraGrid = Grid(f)
            Dim o As UltraGridOverride = g.DisplayLayout.Override
            ' The first two customers start fixed, four at most.
            Assert.Equal(2, g.Rows.FixedRows.Count)
            Assert.Same(g.Rows(1), g.Rows.FixedRows(1))
            Assert.Equal(4, o.FixedRowsLimit)
            ' The limit editor is filled from the override on load, so it shows the same limit of
            ' 4.
            Assert.Equal(4, CInt(CType(Ctl(f, "ultraNumericEditorFixedRowsLimit"), Infragistics.Win.UltraWinEditors.UltraNumericEditor).Value))
            CType(Ctl(f, "ultraComboEditorOverrideFixedRowStyle"), Infragistics.Win.UltraWinEditors.UltraComboEditor).Value = FixedRowStyle.Bottom
            Assert.Equal(FixedRowStyle.Bottom, o.FixedRowStyle)
            CType(Ctl(f, "ultraComboEditorOverrideFixedRowSortOrder"), Infragistics.Win.UltraWinEditors.UltraComboEditor).Value = FixedRowSortOrder.Sorted
            Assert.Equal(FixedRowSortOrder.Sorted, o.FixedRowSortOrder)
            ' Each editor writes one override setting as soon as its value changes; the asserts
            ' read them back one by one.
            CType(Ctl(f, "ultraNumericEditorFixedRowsLimit"), Infragistics.Win.UltraWinEditors.UltraNumericEditor).Value = 6
            Assert.Equal(6, o.FixedRowsLimit)
            CType(Ctl(f, "ultraNumericEditorSeparatorHeight"), Infragistics.Win.UltraWinEditors.UltraNumericEditor).Value = 9
            Assert.Equal(9, o.SpecialRowSeparatorHeight)
            CType(Ctl(f, "ultraCheckEditorSeparator"), Infragistics.Win.UltraWinEditors.UltraCheckEditor).Checked = False
            ' Unchecking the separator box sets the special row separator to None.
            Assert.Equal(SpecialRowSeparator.None, o.SpecialRowSeparator)
            CType(Ctl(f, "ultraCheckEditorSingleBand"), Infragistics.Win.UltraWinEditors.UltraCheckEditor).Checked = False
            ' Unchecking single band switches the grid to the multi-band view.
            Assert.Equal(Infragistics.Win.UltraWinGrid.ViewStyle.MultiBand, g.DisplayLayout.ViewStyle)
            ' The fixed row appearance button opens the picker on it.
            Invoke(f, "UltraButtonOverrideFixedRowAppearance_Click", f, EventArgs.Empty)
            Dim picker As frmAppearancePicker = CType(Ctl(f, "appearancePickerForm"), frmAppearancePicker)
            Try
                Assert.Same(o.FixedRowAppearance, CType(Ctl(picker, "propertyGrid"), PropertyGrid).SelectedObject)
            Finally
                picker.Dispose()
            End Try
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ExcelStyleFilteringMenusOfferTheSamplesOwnFilters()
        ' The sample shows 26 products, hides SupplierID and gives CategoryID a value list with
        ' one entry per category, eight in all.
        Dim f As New frmExcelStyleFiltering()
        Try
            f.Show()
            Dim g As UltraGrid = Grid(f, "ultraGrid")
            Dim band As UltraGridBand = g.DisplayLayout.Bands(0)
            Assert.Equal(26, g.Rows.Count)
            Assert.True(band.Columns("SupplierID").Hidden)
            Assert.Equal(8, band.Columns("CategoryID").ValueList.ItemCount)
            ' The filter UI provider is read from the grid's override and passed as the sender, as
            ' the grid would pass it.
            Dim provider As Infragistics.Win.SupportDialogs.FilterUIProvider.UltraGridFilterUIProvider = CType(g.DisplayLayout.Override.FilterUIProvider, Infragistics.Win.SupportDialogs.FilterUIProvider.UltraGridFilterUIProvider)
            ' The unit price menu: show all, most and least expensive.
            Dim priceFilter As ColumnFilter = band.ColumnFilters("UnitPrice")
            ' The menu starts with one built-in tool; after AfterMenuPopulate only the form's
            ' three tools remain, so the handler replaces the menu's contents rather than adding
            ' to them.
            Dim menu As New List(Of Infragistics.Win.SupportDialogs.FilterUIProvider.FilterTool) From {New Infragistics.Win.SupportDialogs.FilterUIProvider.FilterButtonTool("Number Filters")}
            Invoke(f, "filterUIProvider_AfterMenuPopulate", provider, New Infragistics.Win.SupportDialogs.FilterUIProvider.AfterMenuPopulateEventArgs() With {.ColumnFilter = priceFilter, .MenuItems = menu})
            Assert.Equal(New String() {"ShowAll", "MostExpensive", "LeastExpensive"}, menu.Select(Function(t) t.Id).ToArray())
            ' Clicking MostExpensive sets one condition on UnitPrice: greater than or equal to 75,
            ' held as a Decimal.
            Invoke(f, "filterUIProvider_ButtonToolClick", provider, New Infragistics.Win.SupportDialogs.FilterUIProvider.ButtonToolClickEventArgs() With {.Tool = menu(1)})
            Assert.Equal(1, priceFilter.FilterConditions.Count)
            Assert.Equal(FilterComparisionOperator.GreaterThanOrEqualTo, priceFilter.FilterConditions(0).ComparisionOperator)
            Assert.Equal(75D, priceFilter.FilterConditions(0).CompareValue)
            ' The stock menu: a surplus filter of the sample's own condition.
            Dim stockFilter As ColumnFilter = band.ColumnFilters("UnitsInStock")
            menu = New List(Of Infragistics.Win.SupportDialogs.FilterUIProvider.FilterTool)()
            ' For UnitsInStock the menu starts empty and the handler adds five tools, ShowAll
            ' followed by four stock levels.
            Invoke(f, "filterUIProvider_AfterMenuPopulate", provider, New Infragistics.Win.SupportDialogs.FilterUIProvider.AfterMenuPopulateEventArgs() With {.ColumnFilter = stockFilter, .MenuItems = menu})
            Assert.Equal(New String() {"ShowAll", "Surplus", "Normal", "Low", "OutOfStock"}, menu.Select(Function(t) t.Id).ToArray())
            ' Index 4 is OutOfStock; the click also removes the UnitPrice condition set before, so
            ' only one menu filter is in force at a time.
            Invoke(f, "filterUIProvider_ButtonToolClick", provider, New Infragistics.Win.SupportDialogs.FilterUIProvider.ButtonToolClickEventArgs() With {.Tool = menu(4)})
            ' A new choice clears the other filters first.
            Assert.Equal(0, priceFilter.FilterConditions.Count)
            Dim outOfStock As FilterCondition = stockFilter.FilterConditions(0)
            ' The condition on UnitsInStock is the sample's own InventoryFilterCondition type
            ' rather than a plain comparison.
            Assert.IsType(Of InventoryFilterCondition)(outOfStock)
            Dim matching As Integer = 0
            For Each row As UltraGridRow In g.Rows
                ' MeetsCriteria is called row by row, so the count does not depend on whether the
                ' grid has already hidden the non-matching rows.
                If outOfStock.MeetsCriteria(row) Then
                    matching += 1
                    Assert.Equal(CShort(0), row.Cells("UnitsInStock").Value)
                End If
            Next
            ' Three products are out of stock, each with a stock of 0 held as a Short.
            Assert.Equal(3, matching)
        Finally
            f.Dispose()
        End Try
    End Sub

    ' Inventory levels: the stock against the reorder level (more than 3 times is a surplus).
    <Theory>
    <InlineData(InventoryFilterCondition.InventoryLevel.High, 39, 10, True)>
    <InlineData(InventoryFilterCondition.InventoryLevel.High, 20, 10, False)>
    <InlineData(InventoryFilterCondition.InventoryLevel.Normal, 20, 10, True)>
    <InlineData(InventoryFilterCondition.InventoryLevel.Normal, 53, 0, True)>
    <InlineData(InventoryFilterCondition.InventoryLevel.Low, 3, 5, True)>
    <InlineData(InventoryFilterCondition.InventoryLevel.Low, 3, 0, False)>
    <InlineData(InventoryFilterCondition.InventoryLevel.OutOfStock, 0, 0, True)>
    Public Sub InventoryFilterConditionComparesStockWithReorderLevel(ByVal level As InventoryFilterCondition.InventoryLevel, ByVal stock As Short, ByVal reorder As Short, ByVal expected As Boolean)
        ' A one-row table with the two Short columns the condition reads stands in for the product
        ' data.
        Dim table As New DataTable()
        table.Columns.Add("UnitsInStock", GetType(Short))
        table.Columns.Add("ReorderLevel", GetType(Short))
        table.Rows.Add(stock, reorder)
        ' The grid is not placed on a form, so it has no BindingContext of its own; setting one
        ' lets DataSource bind and create the row that MeetsCriteria is given.
        Dim g As New UltraGrid()
        Try
            g.BindingContext = New BindingContext()
            g.DataSource = table
            ' Worked cases: 39 against 10 is High because 39 is more than 3 times 10, which is 30,
            ' while 20 against 10 is not High but Normal. With a reorder level of 0, 53 counts as
            ' Normal and 3 is not Low, so a zero reorder level gives neither surplus nor low
            ' stock.
            Assert.Equal(expected, New InventoryFilterCondition(table, level).MeetsCriteria(g.Rows(0)))
        Finally
            g.Dispose()
        End Try
    End Sub

    ' The Word export forms create the grid's Word writer, whose licence check stays in force
    ' (the form stops with a LicenseException); their tests begin behind it, with the data.
    <Fact>
    Public Sub DataHelperReadsTheProductTablesOfTheDataFile()
        ' The helper reads named tables from the data file; each GetTable call builds a new
        ' DataTable filled from that table.
        Dim helper As New DataHelper("NWind.mdb")
        Dim products As DataTable = helper.GetTable("Products")
        Assert.Equal("Products", products.TableName)
        ' The product table has 26 rows and 10 columns, the same 26 products the
        ' ExcelStyleFiltering sample shows.
        Assert.Equal(26, products.Rows.Count)
        Assert.Equal(10, products.Columns.Count)
        Dim categories As DataTable = helper.GetTable("Categories")
        Assert.Equal(8, categories.Rows.Count)
        ' The fourth column of the categories table holds binary data, read as a Byte array.
        Assert.Equal(GetType(Byte()), categories.Columns(3).DataType)
        ' Each call gives a table of its own, so two can go into one DataSet.
        Dim ds As New DataSet()
        ' DataTableCollection.Add throws for a table that already belongs to another DataSet, so
        ' these adds succeed only because each call returned a table not held by any DataSet.
        ds.Tables.Add(products)
        ds.Tables.Add(categories)
        Assert.Equal(2, ds.Tables.Count)
    End Sub

    ''' <summary>
    ''' Casts a named control to the editors' combo type; an InvalidCastException means the name
    ''' points to another kind of control.
    ''' </summary>
    Private Shared Function Combo(ByVal f As Form, ByVal name As String) As Infragistics.Win.UltraWinEditors.UltraComboEditor
        Return CType(Ctl(f, name), Infragistics.Win.UltraWinEditors.UltraComboEditor)
    End Function

    <Fact>
    Public Sub FilterRowEditorsSetTheFilterRowSettings()
        Dim f As New frmFilterRow()
        Try
            ' The sample starts with the filter row as its filter UI and filters as each cell
            ' value changes.
            f.Show()
            Dim g As UltraGrid = Grid(f)
            Dim o As UltraGridOverride = g.DisplayLayout.Override
            Assert.True(g.Rows.Count > 0)
            Assert.Equal(FilterUIType.FilterRow, o.FilterUIType)
            ' The combo's value is an enum value, cast back so it compares with the trigger.
            Assert.Equal(FilterEvaluationTrigger.OnCellValueChange, CType(Combo(f, "ultraComboEditorOverrideFilterEvaluationTrigger").Value, FilterEvaluationTrigger))
            ' Grid-wide settings.
            Combo(f, "ultraComboEditorOverrideFilterEvaluationTrigger").Value = FilterEvaluationTrigger.OnEnterKey
            Assert.Equal(FilterEvaluationTrigger.OnEnterKey, o.FilterEvaluationTrigger)
            Combo(f, "ultraComboEditorOverrideFilterOperatorLocation").Value = FilterOperatorLocation.AboveOperand
            Assert.Equal(FilterOperatorLocation.AboveOperand, o.FilterOperatorLocation)
            Combo(f, "ultraComboEditorOverrideFilterOperatorDropDownItems").Value = FilterOperatorDropDownItems.Contains
            Assert.Equal(FilterOperatorDropDownItems.Contains, o.FilterOperatorDropDownItems)
            Combo(f, "ultraComboEditorFilterRowBorderStyle").Value = Infragistics.Win.UIElementBorderStyle.Dotted
            Assert.Equal(Infragistics.Win.UIElementBorderStyle.Dotted, o.BorderStyleFilterRow)
            CType(Ctl(f, "ultraTextEditorFilterRowPrompt"), Infragistics.Win.UltraWinEditors.UltraTextEditor).Text = "Type to filter"
            Assert.Equal("Type to filter", o.FilterRowPrompt)
            CType(Ctl(f, "ultraNumericEditorFilterRowSpacingBefore"), Infragistics.Win.UltraWinEditors.UltraNumericEditor).Value = 7
            Assert.Equal(7, o.FilterRowSpacingBefore)
            CType(Ctl(f, "ultraCheckEditorSeparator"), Infragistics.Win.UltraWinEditors.UltraCheckEditor).Checked = False
            ' SpecialRowSeparator is a flags value, so only the FilterRow bit is tested: a result
            ' of 0 means that bit was cleared, whatever other bits remain.
            Assert.Equal(0, CInt(o.SpecialRowSeparator And SpecialRowSeparator.FilterRow))
            ' One column's own settings.
            Dim column As UltraGridColumn = g.DisplayLayout.Bands(0).Columns("City")
            ' Picking the City column enables the column-level combos, which then set City's own
            ' filter operator location and default operator.
            Combo(f, "ultraComboEditorColumn").Value = column
            Assert.True(Combo(f, "ultraComboEditorColumnFilterOperatorLocation").Enabled)
            Combo(f, "ultraComboEditorColumnFilterOperatorLocation").Value = FilterOperatorLocation.WithOperand
            Combo(f, "ultraComboEditorColumnFilterOperatorDefaultValue").Value = FilterOperatorDefaultValue.Contains
            Assert.Equal(FilterOperatorLocation.WithOperand, column.FilterOperatorLocation)
            Assert.Equal(FilterOperatorDefaultValue.Contains, column.FilterOperatorDefaultValue)
            ' The filter row appearance button opens the picker on it.
            Invoke(f, "UltraButtonFilterRowAppearance_Click", f, EventArgs.Empty)
            Dim picker As frmAppearancePicker = CType(Ctl(f, "appearancePickerForm"), frmAppearancePicker)
            Try
                Assert.Same(o.FilterRowAppearance, CType(Ctl(picker, "propertyGrid"), PropertyGrid).SelectedObject)
            Finally
                picker.Dispose()
            End Try
        Finally
            f.Dispose()
        End Try
    End Sub

    ' A left press at the middle of the grid element, as the mouse gives it.
    Private Shared Sub PressAt(ByVal g As UltraGrid, ByVal element As Infragistics.Win.UIElement)
        ' Integer division gives the middle point: a rectangle at (10, 20) of size 101 by 30 is
        ' pressed at (60, 35).
        Dim r As Rectangle = element.Rect
        ' OnMouseDown is looked up on Control, yet invoking a virtual method through reflection
        ' runs the grid's override, so the grid handles the press as if it came from the mouse. No
        ' release follows, so the grid stays in the pressed state until something else releases
        ' it.
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(g, New Object() {New MouseEventArgs(MouseButtons.Left, 1, r.X + r.Width \ 2, r.Y + r.Height \ 2, 0)})
    End Sub

    ' A left click (press and release) at the middle of the grid element.
    Private Shared Sub ClickAt(ByVal g As UltraGrid, ByVal element As Infragistics.Win.UIElement)
        ' Press and release at the same point, which is what the grid needs to treat the input as
        ' a click, for example on a column header to sort.
        PressAt(g, element)
        Dim r As Rectangle = element.Rect
        GetType(Control).GetMethod("OnMouseUp", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(g, New Object() {New MouseEventArgs(MouseButtons.Left, 1, r.X + r.Width \ 2, r.Y + r.Height \ 2, 0)})
    End Sub

    Private Shared Function Texts(ByVal g As UltraGrid, ByVal key As String) As List(Of String)
        ' Only top-level rows whose HiddenResolved is False are kept, so rows filtered out are
        ' left out; the display text is read, so formatting applies.
        Return g.Rows.Cast(Of UltraGridRow)().Where(Function(r) Not r.HiddenResolved).Select(Function(r) r.Cells(key).Text).ToList()
    End Function

    <Fact>
    Public Sub FilterRowCellTypedIn_ShowsOnlyTheRowsStartingWithTheText()
        Dim f As New frmFilterRow()
        Try
            f.Show()
            Dim g As UltraGrid = Grid(f)
            ' The press on the filter row's City cell enters edit mode, which puts the grid's
            ' TextBox editor among its child controls; Single fails unless exactly one is present.
            PressAt(g, g.Rows.FilterRow.Cells("City").GetUIElement(Nothing, Nothing))
            g.Controls.OfType(Of TextBox)().Single().Text = "se"
            ' Leaving edit mode commits the text, and the default operator keeps the two Seattle
            ' rows, those whose city starts with "se" regardless of case.
            g.PerformAction(UltraGridAction.ExitEditMode)
            Assert.Equal(New String() {"Seattle", "Seattle"}, Texts(g, "City"))
        Finally
            f.Dispose()
        End Try
    End Sub

    ' A press on the column header's filter button, as the mouse gives it; returns the menu it shows.
    Private Shared Function PressFilterButton(ByVal g As UltraGrid, ByVal key As String, ByVal menuField As String) As ContextMenuStrip
        ' The press lands 8 pixels left of the header's right edge at mid height, where the filter
        ' button sits.
        Dim r As Rectangle = g.DisplayLayout.Bands(0).Columns(key).Header.GetUIElement().Rect
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(g, New Object() {New MouseEventArgs(MouseButtons.Left, 1, r.Right - 8, r.Y + r.Height \ 2, 0)})
        ' The grid keeps the menu it shows in a private field; each filter style uses a
        ' differently named field, so the caller passes the name. A name that does not exist makes
        ' GetField return Nothing and the call throw.
        Return CType(GetType(UltraGrid).GetField(menuField, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(g), ContextMenuStrip)
    End Function

    Private Shared Function CheckList(ByVal menu As ContextMenuStrip) As CheckedListBox
        ' The filter menu hosts exactly one control, its checked list of values; Single fails if
        ' the menu holds none or more than one.
        Return CType(menu.Items.OfType(Of ToolStripControlHost)().Single().Control, CheckedListBox)
    End Function

    ' The stock menu's own "Low" item filters the products low in stock (in ProductName order, the form's sort column).
    <Fact>
    Public Sub CustomFilterMenus_TheStockHeadersLowItemShowsTheLowStockProducts()
        Dim f As New frmExcelStyleFiltering()
        Try
            f.Show()
            Dim g As UltraGrid = Grid(f, "ultraGrid")
            Dim menu As ContextMenuStrip = PressFilterButton(g, "UnitsInStock", "filterProviderMenu")
            ' Item 3 of the stock menu is Low, after ShowAll, Surplus and Normal; PerformClick
            ' raises its click as a user click would.
            menu.Items(3).PerformClick()
            Assert.Equal(New String() {"Aniseed Syrup", "Chang", "Queso Cabrales", "Sir Rodney's Scones"}, Texts(g, "ProductName").ToArray())
        Finally
            f.Dispose()
        End Try
    End Sub

    ' Customer checked to SuperMart alone: the product list then hides impossible items, or lists them all.
    <Fact>
    Public Sub ExcelFiltering_CheckedCustomerFiltersRows_AndTheProductListFollowsTheCombo()
        Dim f As New frmExcelFiltering()
        Try
            f.Show()
            Dim g As UltraGrid = Grid(f, "gridData")
            Dim menu As ContextMenuStrip = PressFilterButton(g, "Customer", "filterProviderMenu")
            Dim list As CheckedListBox = CheckList(menu)
            ' Index 0 is (Select All), so the loop starts at 1 and checks SuperMart alone.
            For i As Integer = 1 To list.Items.Count - 1
                list.SetItemChecked(i, CStr(list.Items(i)) = "SuperMart")
            Next
            ' The menu's last item applies the checked values, as its OK button does.
            menu.Items.Cast(Of ToolStripItem)().Last().PerformClick()
            Assert.True(Texts(g, "Customer").All(Function(c) c = "SuperMart"))
            ' Each PressFilterButton opens the menu anew, so its list is rebuilt for the current
            ' rows: with only SuperMart left the products shrink to three plus (Select All).
            Assert.Equal(New String() {"(Select All)", "Cookies", "Milk", "Produce"}, CheckList(PressFilterButton(g, "Product", "filterProviderMenu")).Items.Cast(Of String)().ToArray())
            ' Index 1 switches the provider to AllPossibleItems, after which the product list
            ' shows all eight entries again, (Select All) included.
            CType(Ctl(f, "cboFunctionality"), Infragistics.Win.UltraWinEditors.UltraComboEditor).SelectedIndex = 1
            Assert.Equal(8, CheckList(PressFilterButton(g, "Product", "filterProviderMenu")).Items.Count)
        Finally
            f.Dispose()
        End Try
    End Sub

    ' The last column (Total) shows its filter button left of the vertical scroll bar; checking one total leaves its rows.
    <Fact>
    Public Sub ExcelFiltering_LastColumnsFilterButtonFiltersTheTotals()
        Dim f As New frmExcelFiltering()
        Try
            f.Show()
            Dim g As UltraGrid = Grid(f, "gridData")
            ' Refresh lays out and paints the grid so the header element and scroll bar have their
            ' final places.
            g.Refresh()
            ' Exactly one visible vertical scroll bar is expected among the grid's controls;
            ' Single fails otherwise.
            Dim scrollBar As VScrollBar = g.Controls.OfType(Of VScrollBar)().Single(Function(s) s.Visible)
            Assert.True(g.DisplayLayout.Bands(0).Columns("Total").Header.GetUIElement().Rect.Right <= scrollBar.Left)
            Dim menu As ContextMenuStrip = PressFilterButton(g, "Total", "filterProviderMenu")
            Dim list As CheckedListBox = CheckList(menu)
            For i As Integer = 1 To list.Items.Count - 1
                ' Only the value 48 stays checked; after applying, every remaining row's Total
                ' reads 48.
                list.SetItemChecked(i, CStr(list.Items(i)) = "48")
            Next
            menu.Items.Cast(Of ToolStripItem)().Last().PerformClick()
            Assert.Equal(New String() {"48"}, Texts(g, "Total").ToArray())
        Finally
            f.Dispose()
        End Try
    End Sub

    ' The read-only ID column refuses edits: a click and a typed key leave its cell out of edit mode and its value as it was; the Text column takes them.
    <Fact>
    Public Sub ExternalFiltering_IdColumnRefusesEdits()
        Dim f As New frmExternalFiltering()
        Try
            f.Show()
            Dim g As UltraGrid = Grid(f)
            ' Refresh lays the cells out so GetDescendant finds each cell's element.
            g.Refresh()
            ' ID is tried first and Text second; each pass ends by leaving edit mode so an edit
            ' begun on Text does not carry into the next assert.
            For Each key As String In New String() {"ID", "Text"}
                Dim cell As UltraGridCell = g.Rows(2).Cells(key)
                Dim before As String = cell.Text
                Dim r As Rectangle = g.DisplayLayout.UIElement.GetDescendant(GetType(CellUIElement), cell).Rect
                ' The press lands 5 pixels inside the cell's top left corner and the key press
                ' sends the character 9, as a user clicking and typing would.
                GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(g, New Object() {New MouseEventArgs(MouseButtons.Left, 1, r.X + 5, r.Y + 5, 0)})
                GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(g, New Object() {New KeyPressEventArgs("9"c)})
                Assert.Same(cell, g.ActiveCell)
                ' Both cells become active, but only the Text cell may enter edit mode; the ID
                ' cell's text must be unchanged.
                Assert.Equal(key = "Text", cell.IsInEditMode)
                If key = "ID" Then Assert.Equal(before, cell.Text)
                g.PerformAction(UltraGridAction.ExitEditMode)
            Next
        Finally
            f.Dispose()
        End Try
    End Sub

    ' "Greater than 105" picked from the ID column's filter drop-down: the data source gives the rows above 105, and a click in
    ' the grid then asks the data source only for the cells it needs (the filter is not evaluated again on every row).
    <Fact>
    Public Sub ExternalFiltering_GreaterThan105LeavesClicksQuick()
        ' The form numbers its records from a shared counter: this instance starts at 0.
        GetType(frmExternalFiltering).GetNestedType("Record", BindingFlags.NonPublic).GetField("ID_COUNTER", BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public).SetValue(Nothing, 0)
        ' The counter is a shared field of the nested record type, so forms made by earlier tests
        ' would otherwise have moved it on; reset to 0, this form's records carry IDs 0 to 50,000.
        Dim f As New frmExternalFiltering()
        Try
            f.Show()
            Dim g As UltraGrid = Grid(f)
            Dim uds As Infragistics.Win.UltraWinDataSource.UltraDataSource = CType(Ctl(f, "UltraDataSource1"), Infragistics.Win.UltraWinDataSource.UltraDataSource)
            Dim menu As ContextMenuStrip = PressFilterButton(g, "ID", "filterDropDown")
            ' The ID column's drop-down hosts one ListBox, and its last entry is the "greater than
            ' 105" choice.
            Dim list As ListBox = CType(menu.Items.OfType(Of ToolStripControlHost)().Single().Control, ListBox)
            list.SelectedIndex = list.Items.Count - 1
            Assert.Equal(Global.My.Resources.Resources.frmExternalFiltering_GreaterThan105, list.Text)
            ' OnClick makes the list apply the selected entry, as a click on it would.
            GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(list, New Object() {EventArgs.Empty})
            ' IDs run from 0 to 50,000; keeping those above 105 leaves 106 to 50,000, which is
            ' 50,001 - 106 = 49,895 rows.
            Assert.Equal(50001 - 106, uds.Rows.Count)
            g.Refresh()
            Dim requests As Integer = 0
            ' The handler counts requests only from here on, so loading and the first paint are
            ' not counted.
            AddHandler uds.CellDataRequested, Sub(s, e) requests += 1
            For Each rowIndex As Integer In New Integer() {2, 5}
                Dim r As Rectangle = g.DisplayLayout.UIElement.GetDescendant(GetType(CellUIElement), g.Rows(rowIndex).Cells("Text")).Rect
                GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(g, New Object() {New MouseEventArgs(MouseButtons.Left, 1, r.X + 5, r.Y + 5, 0)})
                ' With the filter in place, grid row 2 holds ID 108 and row 5 holds ID 111, the
                ' first kept ID of 106 plus the row index.
                Assert.Equal(106 + rowIndex, CInt(g.ActiveRow.Cells("ID").Value))
            Next
            ' A bound of 1,000 requests allows the cells a click needs to be redrawn but fails if
            ' each click made the data source read many thousands of rows again.
            Assert.InRange(requests, 0, 1000)
        Finally
            f.Dispose()
        End Try
    End Sub

    ' With the operators shown, the City cell's operator button drops down the operators; Contains widens the typed "s" filter, the cell's clear button drops it.
    <Fact>
    Public Sub FilterRowOperatorDropDown_ChangesTheOperator_AndTheClearButtonClearsTheCell()
        Dim f As New frmFilterRow()
        Try
            f.Show()
            Dim g As UltraGrid = Grid(f)
            ' With the operators shown in the cell, the left edge of the City filter cell holds
            ' the operator button.
            Combo(f, "ultraComboEditorOverrideFilterOperatorLocation").Value = FilterOperatorLocation.WithOperand
            ' The cell's rectangle is taken before typing, so the later presses hit the operator
            ' and clear buttons at the same place.
            Dim cell As Rectangle = g.Rows.FilterRow.Cells("City").GetUIElement(Nothing, Nothing).Rect
            PressAt(g, g.Rows.FilterRow.Cells("City").GetUIElement(Nothing, Nothing))
            ' With the on-change trigger, typing "s" filters at once, keeping the five cities that
            ' start with S.
            g.Controls.OfType(Of TextBox)().Single().Text = "s"
            Assert.Equal(New String() {"Sao Paulo", "Seattle", "Seattle", "Stuttgart", "Sao Paulo"}, Texts(g, "City").ToArray())
            ' A press 4 pixels in from the cell's left edge opens the operator drop-down, which
            ' the grid keeps in its private filterOperatorDropDown field.
            GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(g, New Object() {New MouseEventArgs(MouseButtons.Left, 1, cell.X + 4, cell.Y + cell.Height \ 2, 0)})
            Dim menu As ContextMenuStrip = CType(GetType(UltraGrid).GetField("filterOperatorDropDown", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(g), ContextMenuStrip)
            Assert.Equal(16, menu.Items.Count)
            ' The item whose text ends with " Contains" is chosen; closing the menu afterwards
            ' leaves no open menu for the next press.
            menu.Items.Cast(Of ToolStripItem)().Single(Function(i) i.Text.EndsWith(" Contains")).PerformClick()
            menu.Close()
            ' Contains widens the filter to eight rows, including Marseille, whose "s" is not at
            ' the start.
            Assert.Equal(8, Texts(g, "City").Count)
            Assert.Contains("Marseille", Texts(g, "City"))
            ' The cell's clear button is left of the row's (City is not the last column).
            GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(g, New Object() {New MouseEventArgs(MouseButtons.Left, 1, cell.Right - 5, cell.Y + cell.Height \ 2, 0)})
            Assert.Equal(g.Rows.Count, Texts(g, "City").Count)
        Finally
            f.Dispose()
        End Try
    End Sub

    ' Operators above the operands get their own line; a drop-down list operand filters on the city picked.
    <Fact>
    Public Sub FilterRowOperatorsAboveAndOperandList_PickingACityFiltersOnIt()
        Dim f As New frmFilterRow()
        Try
            f.Show()
            Dim g As UltraGrid = Grid(f)
            ' Above the operands the operators get their own line, so the operator button for City
            ' sits half a cell height above the operand cell.
            Combo(f, "ultraComboEditorOverrideFilterOperatorLocation").Value = FilterOperatorLocation.AboveOperand
            Combo(f, "ultraComboEditorOverrideFilterOperandStyle").Value = FilterOperandStyle.DropDownList
            Dim cell As Rectangle = g.Rows.FilterRow.Cells("City").GetUIElement(Nothing, Nothing).Rect
            ' The press lands at mid height of that line; the grid's operator drop-down field
            ' being set shows the press reached the operator button.
            GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(g, New Object() {New MouseEventArgs(MouseButtons.Left, 1, cell.X + 4, cell.Y - cell.Height \ 2, 0)})
            Assert.NotNull(GetType(UltraGrid).GetField("filterOperatorDropDown", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(g))
            PressAt(g, g.Rows.FilterRow.Cells("City").GetUIElement(Nothing, Nothing))
            ' With the DropDownList operand style, edit mode shows a ComboBox whose items are
            ' value list items, starting with (All).
            Dim list As ComboBox = g.Controls.OfType(Of ComboBox)().Single()
            Assert.Equal("(All)", CType(list.Items(0), Infragistics.Win.ValueListItem).DisplayText)
            list.SelectedIndex = list.Items.Cast(Of Infragistics.Win.ValueListItem)().ToList().FindIndex(Function(i) i.DisplayText = "Bergen")
            ' OnSelectionChangeCommitted is invoked through ComboBox's method, which runs the
            ' editor's override, so the choice is applied as if the user picked Bergen.
            GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(list, New Object() {EventArgs.Empty})
            Assert.Equal(New String() {"Bergen"}, Texts(g, "City").ToArray())
        Finally
            f.Dispose()
        End Try
    End Sub

    ' On the Enter key trigger, typing keeps the rows until Enter.
    <Fact>
    Public Sub FilterRowOnEnterKey_FiltersOnlyWhenEnterIsPressed()
        Dim f As New frmFilterRow()
        Try
            f.Show()
            Dim g As UltraGrid = Grid(f)
            ' With the Enter key trigger, typing alone must leave every row in place.
            Combo(f, "ultraComboEditorOverrideFilterEvaluationTrigger").Value = FilterEvaluationTrigger.OnEnterKey
            PressAt(g, g.Rows.FilterRow.Cells("City").GetUIElement(Nothing, Nothing))
            Dim box As TextBox = g.Controls.OfType(Of TextBox)().Single()
            box.Text = "se"
            Assert.Equal(g.Rows.Count, Texts(g, "City").Count)
            ' OnKeyDown with Enter on the editor's TextBox is what applies the typed text, after
            ' which only the two Seattle rows remain.
            GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(box, New Object() {New KeyEventArgs(Keys.Enter)})
            Assert.Equal(New String() {"Seattle", "Seattle"}, Texts(g, "City").ToArray())
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub SortHeaderClicks_SortTheShuttlesByName_UpThenDown()
        ' This form is not in the explorer theory above; it is tested by itself through two clicks
        ' on its Name header.
        Dim f As New frmSort()
        Try
            f.Show()
            Dim g As UltraGrid = Grid(f)
            Dim header As Infragistics.Win.UltraWinGrid.ColumnHeader = g.DisplayLayout.Bands(0).Columns("Name").Header
            ' A click sorts ascending and a second click sorts descending; each assert compares
            ' the grid's order with the same names sorted by the default string comparer.
            ClickAt(g, header.GetUIElement())
            Assert.Equal(Texts(g, "Name").OrderBy(Function(n) n).ToList(), Texts(g, "Name"))
            ClickAt(g, header.GetUIElement())
            Assert.Equal(Texts(g, "Name").OrderByDescending(Function(n) n).ToList(), Texts(g, "Name"))
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub UIElementsShowsThePropertiesAndAncestorsOfTheElementUnderTheMouse()
        Dim f As New frmUIElements()
        Try
            f.Show()
            Dim g As UltraGrid = Grid(f, "gridUIElements")
            ' The grid has its room between the title panel and the properties panel.
            Assert.True(g.Top >= CType(Ctl(f, "Panel1"), Control).Bottom AndAlso g.Bottom <= CType(Ctl(f, "Splitter2"), Control).Top AndAlso g.Height > 100)
            ' DoEvents lets the form handle pending layout and paint messages so the element
            ' rectangles are final.
            Application.DoEvents()
            ' The mouse over a cell lists the cell element's properties and ancestors and colours the cell (the first row's: the rows' spacing takes the second below the grid).
            Dim cell As UltraGridCell = g.Rows(0).Cells("FirstName")
            Dim cellRect As Rectangle = g.DisplayLayout.UIElement.GetDescendant(GetType(CellUIElement), cell).Rect
            ' OnMouseMove is invoked with no buttons pressed, as plain hovering; the form then
            ' fills its property list and ancestors box for the element under the point.
            Invoke(g, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, cellRect.X + 5, cellRect.Y + 5, 0))
            Dim list As ListView = CType(Ctl(f, "lvwProperties"), ListView)
            ' Items 0, 10 and 12 are compared with the values the cell element shows; item 12 is
            ' the element's rectangle in its ToString form.
            Assert.Equal("False", list.Items(0).SubItems(1).Text)
            Assert.Equal("2", list.Items(10).SubItems(1).Text)
            Assert.Equal(cellRect.ToString(), list.Items(12).SubItems(1).Text)
            Dim ancestors As String = CType(Ctl(f, "txtAncestors"), TextBox).Text
            ' The ancestors text starts with the innermost element, the cell, and includes the row
            ' element above it.
            Assert.StartsWith("UltraWinGrid.CellUIElement", ancestors)
            Assert.Contains("UltraWinGrid.RowUIElement", ancestors)
            Assert.Equal(Color.Red, cell.Appearance.BackColor)
            ' Over a column header the cell loses its colour and the header gets it.
            Dim header As Infragistics.Win.UltraWinGrid.ColumnHeader = g.DisplayLayout.Bands(0).Columns("LastName").Header
            Dim headerRect As Rectangle = g.DisplayLayout.UIElement.GetDescendant(GetType(HeaderUIElement), header).Rect
            Invoke(g, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, headerRect.X + 5, headerRect.Y + 5, 0))
            ' Moving to the header clears the red from the cell and colors the header instead, so
            ' only one element is colored at a time; the innermost element there is the header's
            ' text.
            Assert.NotEqual(Color.Red, cell.Appearance.BackColor)
            Assert.Equal(Color.Red, header.Appearance.BackColor)
            Assert.StartsWith("TextUIElement", CType(Ctl(f, "txtAncestors"), TextBox).Text)
            ' Alpha blending on.
            CType(Ctl(f, "chkEnableAlphaBlending"), CheckBox).Checked = True
            ' Alpha blending also sets a background image on this grid.
            Assert.Equal(Infragistics.Win.AlphaBlendMode.Enabled, g.AlphaBlendMode)
            Assert.NotNull(g.DisplayLayout.Appearance.ImageBackground)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub FiltersCheckBoxesInstallEachDrawAndCreationFilter()
        Dim f As New frmFilters()
        Try
            f.Show()
            Dim basicDraw As UltraGrid = Grid(f, "ultraGridBasicDrawFilters")
            ' Checking the box installs a NoFocusRectDrawFilter on the basic grid, and unchecking
            ' removes the filter altogether.
            CType(Ctl(f, "chkBasicDrawFilterUseFilter"), CheckBox).Checked = True
            Assert.IsType(Of NoFocusRectDrawFilter)(basicDraw.DrawFilter)
            CType(Ctl(f, "chkBasicDrawFilterUseFilter"), CheckBox).Checked = False
            Assert.Null(basicDraw.DrawFilter)
            ' Sort indicators draw the chosen pictures.
            Dim sortGrid As UltraGrid = Grid(f, "ultraGridSortIndicators")
            ' The sort indicator grid has its draw filter from the start, with no check box
            ' needed.
            Assert.IsType(Of SortIndicatorDrawFilter)(sortGrid.DrawFilter)
            Dim column As UltraGridColumn = sortGrid.DisplayLayout.Bands(0).Columns(0)
            Dim indicator As New SortIndicatorUIElement(sortGrid.DisplayLayout.UIElement, column)
            ' The indicator element is given a 16 pixel square and drawn onto a 16 by 16 bitmap,
            ' enough for the indicator picture.
            indicator.Rect = New Rectangle(0, 0, 16, 16)
            Using bmp As New Bitmap(16, 16)
                Using gr As Graphics = Graphics.FromImage(bmp)
                    Dim params As New Infragistics.Win.UIElementDrawParams() With {.Graphics = gr, .Element = indicator}
                    Assert.Equal(Infragistics.Win.DrawPhase.BeforeDrawForeground, sortGrid.DrawFilter.GetPhasesToFilter(params))
                    ' DrawElement returns True while the column has a sort indicator, meaning the
                    ' filter drew it; once the indicator is None it returns False and leaves the
                    ' element to the default drawing.
                    Assert.True(sortGrid.DrawFilter.DrawElement(Infragistics.Win.DrawPhase.BeforeDrawForeground, params))
                    column.SortIndicator = SortIndicator.None
                    Assert.False(sortGrid.DrawFilter.DrawElement(Infragistics.Win.DrawPhase.BeforeDrawForeground, params))
                End Using
            End Using
            ' Selected cells keep their own fore color.
            Dim colorGrid As UltraGrid = Grid(f, "ultraGridSelectedCellForeColor")
            CType(Ctl(f, "chkSelectedCellForeColorUseFilter"), CheckBox).Checked = True
            Assert.IsType(Of SelectedCellForeColorDrawFilter)(colorGrid.DrawFilter)
            Dim cell As UltraGridCell = colorGrid.Rows(3).Cells(1)
            ' The cell is added to the selection first, because the filter acts only on selected
            ' cells.
            colorGrid.Selected.Cells.Add(cell)
            Dim cellElement As New CellUIElement(colorGrid.DisplayLayout.UIElement, cell)
            Dim text As New Infragistics.Win.TextUIElement(cellElement, "x")
            ' The params carry only the element, so the filter works from the text element's cell
            ' parent.
            Dim colorParams As New Infragistics.Win.UIElementDrawParams() With {.Element = text}
            Assert.Equal(Infragistics.Win.DrawPhase.AfterDrawElement, colorGrid.DrawFilter.GetPhasesToFilter(colorParams))
            colorGrid.DrawFilter.DrawElement(Infragistics.Win.DrawPhase.AfterDrawElement, colorParams)
            ' After drawing, the appearance data holds slate blue as the fore color.
            Assert.Equal(Color.SlateBlue, colorParams.AppearanceData.ForeColor)
            ' Group-by rows lose their expansion indicators (or get the custom picture).
            CType(Ctl(f, "chkBasicCreationFilterUseFilter"), CheckBox).Checked = True
            Dim groupGrid As UltraGrid = Grid(f, "ultraGridBasicCreationFilter")
            Assert.IsType(Of RemoveGroupByRowExpansionIndicatorsCreationFilter)(groupGrid.CreationFilter)
            ' Checking the custom indicator box makes the creation filter replace the expansion
            ' indicator with a picture.
            CType(Ctl(f, "chkBasicCreationFilterAddCustomIndicator"), CheckBox).Checked = True
            Dim groupRow As New GroupByRowUIElement(groupGrid.DisplayLayout.UIElement, groupGrid.Rows(0))
            groupRow.ChildElements.Add(New Infragistics.Win.ExpansionIndicatorUIElement(groupRow))
            ' AfterCreateChildElements is called on a group-by row element holding one expansion
            ' indicator; afterwards that row holds one image element in its place.
            groupGrid.CreationFilter.AfterCreateChildElements(groupRow)
            Assert.Equal(1, groupRow.ChildElements.Count)
            Assert.IsType(Of Infragistics.Win.ImageUIElement)(groupRow.ChildElements(0))
            ' Preview rows get a button that expands and collapses the row.
            CType(Ctl(f, "chkExpansionIndicatorsUseFilter"), CheckBox).Checked = True
            Dim previewGrid As UltraGrid = Grid(f, "ultraGridExpansionIndicators")
            Dim customer As UltraGridRow = previewGrid.Rows(0)
            Dim rowElement As New RowUIElement(previewGrid.DisplayLayout.UIElement, customer)
            Dim preview As New RowAutoPreviewUIElement(rowElement)
            Dim previewText As New Infragistics.Win.TextUIElement(preview, "preview")
            ' The creation filter is run on the preview text element and adds a button labelled
            ' View Orders as its first child.
            previewGrid.CreationFilter.AfterCreateChildElements(previewText)
            Dim button As Infragistics.Win.ButtonUIElement = CType(previewText.ChildElements(0), Infragistics.Win.ButtonUIElement)
            Assert.Equal("View Orders", button.Text)
            ' Each click on the button toggles the customer row, expanding it and then collapsing
            ' it.
            Invoke(f, "OnPreviewRowExpansionButtonClick", button, New Infragistics.Win.UIElementEventArgs(button))
            Assert.True(customer.Expanded)
            Invoke(f, "OnPreviewRowExpansionButtonClick", button, New Infragistics.Win.UIElementEventArgs(button))
            Assert.False(customer.Expanded)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Summaries52FormatsSummariesAndSetsTheSummaryOptions()
        ' The sample's data source computes Total from price and units, so row 1's Total of 50
        ' comes from those two values.
        Dim f As New frmSummaries52()
        Try
            f.Show()
            Dim g As UltraGrid = Grid(f)
            Dim uds As Infragistics.Win.UltraWinDataSource.UltraDataSource = CType(Ctl(f, "ultraDataSource1"), Infragistics.Win.UltraWinDataSource.UltraDataSource)
            ' The Total cell is price times units.
            Assert.Equal(50D, uds.Rows(1)("Total"))
            Dim o As UltraGridOverride = g.DisplayLayout.Override
            ' SummaryDisplayArea is a flags value, so the GroupByRowsFooter bit is tested alone.
            Assert.True((o.SummaryDisplayArea And SummaryDisplayAreas.GroupByRowsFooter) <> 0)
            ' A sum picked in the summary dialog is shown as a right-aligned total.
            Dim price As UltraGridColumn = g.DisplayLayout.Bands(0).Columns("Price")
            ' The sum is added in code with its own key, as the summary dialog would add it, and
            ' the dialog's closing handler is then called with SummariesChanged True.
            Dim sum As SummarySettings = g.DisplayLayout.Bands(0).Summaries.Add("hhSum", SummaryType.Sum, price)
            Invoke(f, "UltraGrid1_AfterSummaryDialog", g, New AfterSummaryDialogEventArgs() With {.Column = price, .SummariesChanged = True})
            ' The handler formats the new sum as currency in "Total = {0:c}" and aligns it right.
            Assert.Equal("Total = {0:c}", sum.DisplayFormat)
            Assert.Equal(Infragistics.Win.HAlign.Right, sum.Appearance.TextHAlign)
            ' Options.
            Combo(f, "ultraComboEditorGroupBySummaryDisplayStyle").Value = GroupBySummaryDisplayStyle.SummaryCells
            Assert.Equal(GroupBySummaryDisplayStyle.SummaryCells, o.GroupBySummaryDisplayStyle)
            CType(Ctl(f, "ultraTextEditorSummaryFooterCaption"), Infragistics.Win.UltraWinEditors.UltraTextEditor).Text = "Totals"
            Assert.Equal("Totals", g.DisplayLayout.Bands(0).SummaryFooterCaption)
            CType(Ctl(f, "ultraCheckEditorOutlookGroupBy"), Infragistics.Win.UltraWinEditors.UltraCheckEditor).Checked = False
            Assert.Equal(ViewStyleBand.Vertical, g.DisplayLayout.ViewStyleBand)
            CType(Ctl(f, "ultraCheckEditorOutlookGroupBy"), Infragistics.Win.UltraWinEditors.UltraCheckEditor).Checked = True
            Assert.Equal(ViewStyleBand.OutlookGroupBy, g.DisplayLayout.ViewStyleBand)
            CType(Ctl(f, "ultraNumericEditorSummaryFooterSpacingAfter"), Infragistics.Win.UltraWinEditors.UltraNumericEditor).Value = 6
            Assert.Equal(6, o.SummaryFooterSpacingAfter)
        Finally
            f.Dispose()
        End Try
    End Sub

    ' The summary display area list shows a checked row per area on; a click on the Bottom row turns that area on in the grid.
    <Fact>
    Public Sub Summaries52DisplayAreaListShowsAndChangesTheAreas()
        Dim f As New frmSummaries52()
        Try
            f.Show()
            ' DoEvents lets the list grid finish its layout before its size and rows are checked.
            Application.DoEvents()
            Dim list As UltraGrid = Grid(f, "ultraGridSummaryDisplayArea")
            Dim o As UltraGridOverride = Grid(f).DisplayLayout.Override
            ' The list grid must be large enough to show its rows, eight of them, one per display
            ' area.
            Assert.True(list.Width > 300 AndAlso list.Height > 150)
            Assert.Equal(8, list.Rows.Count)
            Dim bottom As UltraGridRow = list.Rows.Cast(Of UltraGridRow)().Single(Function(row) SummaryDisplayAreas.Bottom.Equals(row.Cells("SummaryDisplayArea").Value))
            Dim topFixed As UltraGridRow = list.Rows.Cast(Of UltraGridRow)().Single(Function(row) SummaryDisplayAreas.TopFixed.Equals(row.Cells("SummaryDisplayArea").Value))
            ' TopFixed starts checked and Bottom unchecked, so the click below can show a change.
            Assert.Equal(True, topFixed.Cells("Checkbox").Value)
            Assert.Equal(False, bottom.Cells("Checkbox").Value)
            list.Refresh()
            Dim r As Rectangle = list.DisplayLayout.UIElement.GetDescendant(GetType(CellUIElement), bottom.Cells("Description")).Rect
            ' OnClick carries no mouse position, so the real cursor is moved over the Bottom row's
            ' Description cell for the list to find the row under it; this moves the desktop's
            ' cursor.
            Cursor.Position = list.PointToScreen(New Point(r.X + 5, r.Y + r.Height \ 2))
            GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(list, New Object() {EventArgs.Empty})
            ' The click turns Bottom on without clearing TopFixed, and the row's check box
            ' follows.
            Assert.True((o.SummaryDisplayArea And SummaryDisplayAreas.Bottom) <> 0)
            Assert.True((o.SummaryDisplayArea And SummaryDisplayAreas.TopFixed) <> 0)
            Assert.Equal(True, bottom.Cells("Checkbox").Value)
        Finally
            f.Dispose()
        End Try
    End Sub

    ' Unticking TopFixed in the display area list draws UltraGrid1 again at once, without the mouse passing over it:
    ' what the screen shows of the grid changes (its top summary line goes).
    <Fact>
    Public Sub Summaries52DisplayAreaChangeRedrawsTheGridAtOnce()
        Dim f As New frmSummaries52()
        Try
            f.Show()
            Application.DoEvents()
            Dim list As UltraGrid = Grid(f, "ultraGridSummaryDisplayArea")
            Dim g As UltraGrid = Grid(f)
            ' Both grids are painted before the first screenshot so it shows their settled state.
            g.Refresh()
            list.Refresh()
            Dim topFixed As UltraGridRow = list.Rows.Cast(Of UltraGridRow)().Single(Function(row) SummaryDisplayAreas.TopFixed.Equals(row.Cells("SummaryDisplayArea").Value))
            Dim r As Rectangle = list.DisplayLayout.UIElement.GetDescendant(GetType(CellUIElement), topFixed.Cells("Description")).Rect
            ' As in the previous test, the real cursor is placed over the TopFixed row because
            ' OnClick carries no position.
            Cursor.Position = list.PointToScreen(New Point(r.X + 5, r.Y + r.Height \ 2))
            ' Settle lets pending paints finish, so the first screenshot is not taken mid-paint.
            Settle()
            Dim before As Bitmap = ScreenOf(g)
            GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(list, New Object() {EventArgs.Empty})
            ' The click clears the TopFixed bit; the later screenshots show whether the grid was
            ' redrawn without further input.
            Assert.Equal(SummaryDisplayAreas.None, g.DisplayLayout.Override.SummaryDisplayArea And SummaryDisplayAreas.TopFixed)
            ' Settle again gives the grid time to repaint before the second screenshot; a redraw
            ' that waited for the mouse would leave the images equal.
            Settle()
            Dim after As Bitmap = ScreenOf(g)
            Dim changed As Boolean = False
            For y As Integer = 0 To before.Height - 1
                For x As Integer = 0 To before.Width - 1
                    ' Color equality is used here because both bitmaps come from the screen in the
                    ' same way, so equal pixels give equal colors.
                    changed = changed OrElse before.GetPixel(x, y) <> after.GetPixel(x, y)
                Next
            Next
            Assert.True(changed)
        Finally
            f.Dispose()
        End Try
    End Sub

    ''' <summary>Lets the forms draw what waits to be drawn.</summary>
    Private Shared Sub Settle()
        ' Five rounds of DoEvents with a 50 millisecond pause, about a quarter of a second in all,
        ' let queued paint messages run.
        For i As Integer = 1 To 5
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Next
    End Sub

    ''' <summary>What the screen shows of the control.</summary>
    Private Shared Function ScreenOf(ByVal c As Control) As Bitmap
        ' The caller owns the bitmap returned.
        Dim shot As New Bitmap(c.Width, c.Height)
        Using graphics As Graphics = Graphics.FromImage(shot)
            ' CopyFromScreen reads what is on the screen, so the control must be visible and not
            ' covered by another window for the copy to show it.
            graphics.CopyFromScreen(c.PointToScreen(Point.Empty), Point.Empty, c.Size)
        End Using
        Return shot
    End Function

    <Fact>
    Public Sub TextSearchFindsTheTypedTextThroughTheFindDialog()
        Dim f As New frmTextSearch()
        Dim dialog As frmSearchInfo = Nothing
        Try
            f.Show()
            Dim g As UltraGrid = Grid(f, "gridSearch")
            ' The sample binds 500 rows for searching.
            Assert.Equal(500, g.Rows.Count)
            ' The header menu acts on the column right-clicked last.
            Dim lastName As UltraGridColumn = g.DisplayLayout.Bands(0).Columns("LastName")
            ' The header menu acts on the column kept in m_oColumn, normally set by a right-click
            ' on a header; the test sets it directly to LastName.
            f.GetType.GetField("m_oColumn", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(f, lastName)
            ' Sort Ascending adds the column to the band's sorted columns and Remove Sort takes it
            ' out again.
            Invoke(f, "mnuSortAsc_Click", f, EventArgs.Empty)
            Assert.True(g.DisplayLayout.Bands(0).SortedColumns.Contains(lastName))
            Invoke(f, "mnuRemoveSort_Click", f, EventArgs.Empty)
            Assert.False(g.DisplayLayout.Bands(0).SortedColumns.Contains(lastName))
            ' Find opens the dialog on that column; Find Next goes to the first match.
            Invoke(f, "mnuFind_Click", f, EventArgs.Empty)
            dialog = CType(Ctl(f, "m_searchForm"), frmSearchInfo)
            Assert.True(dialog.Visible)
            Assert.Equal("LastName", dialog.cboLookIn.SelectedItem)
            ' Match Case is off, so "nolan" finds Nolan; the form's SearchInfo keeps the column
            ' looked in.
            dialog.txtSearch.Text = "nolan"
            dialog.btnFindNext.PerformClick()
            Assert.Equal("Nolan", g.ActiveRow.Cells("LastName").Text)
            Assert.Equal("LastName", f.SearchInfo.lookIn)
            ' Part of a field, case-sensitive, in any column.
            dialog.cboLookIn.SelectedIndex = 0
            dialog.cboContent.SelectedItem = frmTextSearch.SearchContentEnum.StartOfField
            dialog.chkMatchCase.Checked = True
            dialog.txtSearch.Text = "Grac"
            ' With StartOfField and Match Case, "Grac" must begin the field with that exact case,
            ' and Grace matches it.
            dialog.btnFindNext.PerformClick()
            Assert.Equal("Grace", g.ActiveRow.Cells("FirstName").Text)
        Finally
            ' The dialog is disposed separately because it is a form of its own.
            If dialog IsNot Nothing Then dialog.Dispose()
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ExtendedMatchingShowsLastNameAsTheFirstColumn()
        Dim f As New frmExtendedMatching()
        Try
            f.Show()
            Dim columns As ColumnsCollection = Grid(f, "gridSearch").DisplayLayout.Bands(0).Columns
            ' Header rectangles give the left-to-right order: LastName ends before ID begins, and
            ' ID ends before FirstName begins.
            Dim lastName As Rectangle = columns("LastName").Header.GetUIElement().Rect
            ' The other columns keep their order after it.
            Assert.True(lastName.Right <= columns("ID").Header.GetUIElement().Rect.X)
            Assert.True(columns("ID").Header.GetUIElement().Rect.Right <= columns("FirstName").Header.GetUIElement().Rect.X)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub LimitToListArrowListsTheStates_AndATextNotInTheListIsLogged()
        Dim explorer As frmMain = NewExplorer()
        Try
            explorer.Show()
            ' The form is opened through the explorer; the limit-to-list page is then selected by
            ' finding the tab whose page is that page.
            Dim form As frm51MiscFeatures = CType(OpenFromExplorer(explorer, "MiscFeatures51"), frm51MiscFeatures)
            form.ultraTabControl_Main.SelectedTab = form.ultraTabControl_Main.Tabs.Cast(Of Infragistics.Win.UltraWinTabControl.UltraTab)().First(Function(t) t.TabPage Is form.ultraTabPage_Main_LimitToList)
            Dim combo As UltraCombo = form.ultraComboLimitToList
            ' A click on the arrow drops the states' names down; a click on one picks it.
            Invoke(combo, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, combo.Width - 5, 5, 0))
            ' The dropped-down list is the single visible UltraGrid among the form's controls;
            ' Single fails if none or more than one is visible.
            Dim list As UltraGrid = form.Controls.OfType(Of UltraGrid)().Single(Function(g) g.Visible)
            Assert.True(combo.IsDroppedDown)
            ' Texas is further down: the list scrolls to it.
            Dim row As UltraGridRow = combo.Rows.Cast(Of UltraGridRow)().First(Function(r) r.Cells("State").Text = "Texas")
            ' Making the Texas row active scrolls the list so its cell has an element to press on.
            list.ActiveRow = row
            Dim texas As Rectangle = row.Cells("State").GetUIElement(Nothing, Nothing).Rect
            ' The press lands 5 pixels in and 2 down inside the Texas cell, which picks the row
            ' and closes the list.
            Invoke(list, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, texas.X + 5, texas.Y + 2, 0))
            Assert.Equal("Texas", combo.Text)
            ' The combo shows the state's name but its value is the code, so Text and Value
            ' differ.
            Assert.Equal("TX", combo.Value)
            Assert.False(combo.IsDroppedDown)
            ' A state that is not in the list, as the combo is left, raises ItemNotInList, which the log shows.
            combo.Text = "Zzzland"
            Dim validating As New System.ComponentModel.CancelEventArgs()
            ' OnValidating runs as the combo is left; the text not in the list makes the form log
            ' the event, and the validation is cancelled so the focus stays.
            Invoke(combo, "OnValidating", validating)
            Assert.Contains(Global.My.Resources.Resources.Frm51MiscFeatures_ItemNotInListFired, form.ultraTextEditorLimitToList_EventLog.Text)
            Assert.True(validating.Cancel)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub RowLayoutGroupsShowsTheEmployeesInTheirGroups()
        Dim f As New frmRowLayoutGroups()
        Try
            f.Show()
            Dim data As dsEmployees = CType(Ctl(f, "dsEmployees1"), dsEmployees)
            ' The typed dataset holds nine employees and 36 orders; the first employee has four
            ' orders through the Employees_Orders relation.
            Assert.Equal(9, data.Employees.Rows.Count)
            Assert.Equal(36, data.Orders.Rows.Count)
            ' Every order finds its employee through the relation.
            Assert.Equal(4, data.Employees.Rows(0).GetChildRows("Employees_Orders").Length)
            Dim g As UltraGrid = Grid(f, "ultraGrid1")
            Assert.Equal(9, g.Rows.Count)
            Dim band As UltraGridBand = g.DisplayLayout.Bands(0)
            ' Band 0 has six row layout groups; LastName belongs to the Full Name group, and the
            ' Personal Information group spans six units across.
            Assert.Equal(6, band.Groups.Count)
            Assert.Equal("Full Name", band.Columns("LastName").RowLayoutColumnInfo.ParentGroupKey)
            Assert.Equal(6, band.Groups("Personal Information").RowLayoutGroupInfo.SpanX)
        Finally
            f.Dispose()
        End Try
    End Sub

    ' frm52MiscFeatures' Auto Fit Extend tab: the last column reaches the grid's edge when another is narrowed; None leaves the gap.
    <Fact>
    Public Sub MiscFeatures52AutoFitExtendWidensTheLastColumnToTheGridsEdge()
        Dim explorer As frmMain = NewExplorer()
        Try
            explorer.Show()
            Dim f As Form = OpenFromExplorer(explorer, "MiscFeatures52")
            ' The tab control is found on the opened form and the Auto Fit Extend tab is selected
            ' by its key.
            Dim tabs = CType(Ctl(f, "tabControl"), Infragistics.Win.UltraWinTabControl.UltraTabControl)
            tabs.SelectedTab = tabs.Tabs("AutoFit_ExtendLastColumn")
            Dim g As UltraGrid = Grid(f, "grid")
            Dim band As UltraGridBand = g.DisplayLayout.Bands(0)
            ' Each call refreshes the grid and returns the right edge of the right-most visible
            ' column header, the point the last column reaches.
            Dim lastRight As Func(Of Integer) = Function()
                                                   g.Refresh()
                                                   Return band.Columns.Cast(Of UltraGridColumn)().Where(Function(c) Not c.Hidden).Max(Function(c) c.Header.GetUIElement().Rect.Right)
                                               End Function
            Assert.Equal(AutoFitStyle.ExtendLastColumn, g.DisplayLayout.AutoFitStyle)
            ' The starting edge is measured with ExtendLastColumn in force, so the last column
            ' already reaches the grid's edge.
            Dim edge As Integer = lastRight()
            ' Narrowing the first column by 40 must leave the edge unchanged: with an edge at 600
            ' the last column widens by 40 and still ends at 600.
            band.Columns(0).Width -= 40
            Assert.Equal(edge, lastRight())
            ' With None the last column keeps its width, so the right-most edge moves left by at
            ' least the 40 taken from the first column, to 560 or less in that example.
            CType(Ctl(f, "cmbAutoFitStyle"), UltraCombo).Value = "None"
            Assert.True(lastRight() <= edge - 40)
        Finally
            explorer.Dispose()
        End Try
    End Sub

End Class
