' Builds sample reports with the Infragistics Documents Reports object model, one per button
' handler on the Main form: patterns for text, tables, grids, flows, lists and trees, a
' two-section print job, rich content, rotated text and a ruled line. Each handler first calls
' SetupReportInfo with a resource title and then adds elements to the shared section or report
' field. Text is styled through the shared normalStyle and redSubscriptStyle fields. Most handlers
' end with PublishReport followed by OpenReport, while the printing handler publishes and then
' prints. Each pattern is built once and passed to an element's ApplyPattern, and properties set
' on that element afterwards replace the pattern's values.
Imports Infragistics.Documents.Reports
Imports Res = My.Resources.Resources

Namespace DocumentExporterGallery.Infragistics.Guidance.Documents
Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region " Form Design "

#End Region

#Region " Helper Methods and Fields "

#End Region

#Region " Pattern Direct Use "

    ''' <summary>
    ''' Repeats one shape for text, table, grid, flow, list and tree. It builds a pattern, adds a
    ''' description text, adds the element, calls ApplyPattern and then sets per-element overrides.
    ''' A fixed gap or a page break separates each block from the next.
    ''' </summary>
    Private Sub Patterns_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Patterns.Click
        ' Runs before section, normalStyle or redSubscriptStyle are touched, so everything below
        ' is added to section as it stands after this call.
        SetupReportInfo(Res.Patterns_Title)

        '=================================================
        ' TEXT PATTERN 
        '=================================================
        Dim textPattern As New Global.Infragistics.Documents.Reports.Report.Text.TextPattern
        ' The style sits on the pattern, so text2 gets normalStyle through ApplyPattern without
        ' setting Style itself.
        textPattern.Style = normalStyle

        ' set some properties on the pattern
        textPattern.Interval = 2
        ' Only the first line of the patterned paragraph is pushed in by 50, and later lines start
        ' at the normal edge.
        textPattern.Indents.First = 50
        ' The border and the 10-unit padding together frame the justified text inside a box.
        textPattern.Borders = New Report.Borders(Graphics.Pens.Black)
        textPattern.Paddings.All = 10
        ' The same 240, 240, 220 colour is reused by the table, grid, flow and tree patterns, so
        ' every patterned element shares one fill.
        textPattern.Background = New Report.Background(New Graphics.Color(240, 240, 220))
        textPattern.Alignment = Global.Infragistics.Documents.Reports.Report.TextAlignment.Justify

        ' add a description
        Dim text1 As Report.Text.IText = section.AddText()
        ' Description texts are styled directly and never get textPattern, so they carry no
        ' border, indent or justification.
        text1.Style = normalStyle
        ' The bottom margin of 10 separates each description from the patterned element that
        ' follows it.
        text1.Margins.Bottom = 10
        text1.AddContent(Res.Pattern_TextPattern)

        ' add a text using the pattern
        Dim text2 As Report.Text.IText = section.AddText()
        ' we want to apply all properties at once
        text2.ApplyPattern(textPattern)
        ' still we can apply instance properties explicitly which would overwrite pattern properties
        text2.Width = New Report.RelativeWidth(50)
        ' add content as usual
        text2.AddContent(Res.Shared_LoremIpsum1 & Res.Shared_LoremIpsum2)

        ' add a gap between patterns
        section.AddGap().Height = New Report.FixedHeight(20)

        '=================================================
        ' TABLE PATTERN 
        '=================================================
        Dim tablePattern As New Global.Infragistics.Documents.Reports.Report.Table.TablePattern

        ' set some pattern properties applied on table elements
        ' table
        tablePattern.Borders = New Report.Borders(Graphics.Pens.Black)
        ' Table-level settings frame the whole table, while the Row.Cell settings below reach each
        ' cell created through its rows.
        tablePattern.Background = New Report.Background(New Graphics.Color(240, 240, 220))
        ' table.row.cell
        tablePattern.Row.Cell.Borders = New Report.Borders(Graphics.Pens.Black)
        ' Every cell added after ApplyPattern gets 5 units of padding on each side and its own
        ' black border.
        tablePattern.Row.Cell.Paddings.All = 5

        ' add a description
        Dim text3 As Report.Text.IText = section.AddText()
        text3.Style = normalStyle
        text3.Margins.Bottom = 10
        text3.AddContent(Res.Pattern_TablePattern)

        ' add a table
        Dim patternTable As Report.Table.ITable = section.AddTable()
        ' apply elements properties defined by the pattern
        patternTable.ApplyPattern(tablePattern)
        ' set some elements properties explicitly
        patternTable.Width = New Report.RelativeWidth(50)

        ' add the first row
        Dim row As Report.Table.ITableRow = patternTable.AddRow()

        ' The two cells in this row take relative widths 30 and 70, which sum to 100 of the
        ' table's width.
        Dim cell As Report.Table.ITableCell = row.AddCell()
        cell.Width = New Report.RelativeWidth(30)

        ' add a piece of text to the cell
        Dim text4 As Report.Text.IText = cell.AddText()
        ' The table pattern sets no text style, so each text in a cell sets normalStyle itself.
        text4.Style = normalStyle
        ' add regular text
        text4.AddContent(Res.Shared_Row)
        ' specify row number (subscript style)
        text4.AddContent("1", redSubscriptStyle)
        ' add regular text
        text4.AddContent(Res.Shared_Cell)
        ' specify cell number (subscript style)
        text4.AddContent("1", redSubscriptStyle)

        ' This is the second cell of row 1, and its width of 70 completes the 30 + 70 split.
        Dim cell2 As Report.Table.ITableCell = row.AddCell()
        cell2.Width = New Report.RelativeWidth(70)

        ' Each label mixes plain resource text with red subscript digits that name the row and
        ' cell.
        Dim text5 As Report.Text.IText = cell2.AddText()
        text5.Style = normalStyle
        text5.AddContent(Res.Shared_Row)
        text5.AddContent("1", redSubscriptStyle)
        text5.AddContent(Res.Shared_Cell)
        text5.AddContent("2", redSubscriptStyle)

        ' add the second row
        Dim cell3 As Report.Table.ITableCell = patternTable.AddRow().AddCell()
        ' The second row holds a single cell at relative width 100, so it spans the full table
        ' width.
        cell3.Width = New Report.RelativeWidth(100)

        ' set nonpattern properties
        cell3.Background = New Report.Background(Graphics.Brushes.LightYellow)

        ' The cell below still gets the pattern's border and padding, and the yellow background
        ' set just above only affects this cell.
        Dim text6 As Report.Text.IText = cell3.AddText()
        text6.Style = normalStyle
        ' This bottom padding of 5 is added inside the cell on top of the pattern's 5-unit cell
        ' padding.
        text6.Paddings.Bottom = 5
        text6.AddContent(Res.Shared_Row)
        text6.AddContent("2", redSubscriptStyle)
        text6.AddContent(Res.Shared_Cell)
        text6.AddContent("1", redSubscriptStyle)
        ' The leading space keeps the subscript digit apart from the filler text that follows.
        text6.AddContent(" " & Res.Shared_LoremIpsum1)

        ' add a gap between patterns
        section.AddGap().Height = New Report.FixedHeight(20)

        '=================================================
        ' GRID PATTERN 
        '=================================================
        Dim gridPattern As New Report.Grid.GridPattern

        ' set pattern properties applied on grid elements
        ' grid
        gridPattern.Borders = New Report.Borders(Graphics.Pens.Black)
        ' The grid pattern mirrors the table pattern, with a grid border and fill plus bordered,
        ' padded cells.
        gridPattern.Background = New Report.Background(New Graphics.Color(240, 240, 220))
        ' grid.row.cell
        gridPattern.Row.Cell.Borders = New Report.Borders(Graphics.Pens.Black)
        ' Padding applies to grid cells created after ApplyPattern, including the merged cell
        ' below.
        gridPattern.Row.Cell.Paddings.All = 5

        ' add a description
        Dim text7 As Report.Text.IText = section.AddText()
        text7.Style = normalStyle
        text7.Margins.Bottom = 10
        text7.AddContent(Res.Pattern_GridPattern)

        ' add a grid
        Dim patternGrid As Report.Grid.IGrid = section.AddGrid()
        ' apply elements properties
        patternGrid.ApplyPattern(gridPattern)
        ' set up nonpattern properties
        patternGrid.Width = New Report.RelativeWidth(50)

        ' specify the grid structure 
        patternGrid.AddColumn().Width = New Report.RelativeWidth(30)
        ' The three column widths 30 + 30 + 40 add up to 100 of the grid's width, and cells added
        ' to a row fill these columns left to right.
        patternGrid.AddColumn().Width = New Report.RelativeWidth(30)
        patternGrid.AddColumn().Width = New Report.RelativeWidth(40)

        ' manipulate cells with a grid row
        Dim row2 As Report.Grid.IGridRow = patternGrid.AddRow()

        ' Row 1 adds one cell per column, three in all, each holding one text.
        Dim text8 As Report.Text.IText = row2.AddCell().AddText()
        text8.Style = normalStyle
        text8.AddContent(Res.Shared_Row)
        text8.AddContent("1", redSubscriptStyle)
        text8.AddContent(Res.Shared_Cell)
        text8.AddContent("1", redSubscriptStyle)

        ' This is the second cell, placed in the middle column.
        Dim text9 As Report.Text.IText = row2.AddCell().AddText()
        text9.Style = normalStyle
        text9.AddContent(Res.Shared_Row)
        text9.AddContent("1", redSubscriptStyle)
        text9.AddContent(Res.Shared_Cell)
        text9.AddContent("2", redSubscriptStyle)

        ' This is the third cell, placed in the last column of width 40.
        Dim text10 As Report.Text.IText = row2.AddCell().AddText()
        text10.Style = normalStyle
        text10.AddContent(Res.Shared_Row)
        text10.AddContent("1", redSubscriptStyle)
        text10.AddContent(Res.Shared_Cell)
        text10.AddContent("3", redSubscriptStyle)

        ' manipulate cells via the grid
        Dim row3 As Report.Grid.IGridRow = patternGrid.AddRow()

        ' Row 2 starts with the first-column cell, aligned left and bottom instead of the default
        ' placement.
        Dim cell4 As Report.Grid.IGridCell = row3.AddCell()
        ' set up nonpattern properties
        cell4.Alignment = New Report.ContentAlignment(Global.Infragistics.Documents.Reports.Report.Alignment.Left, Global.Infragistics.Documents.Reports.Report.Alignment.Bottom)

        ' The text sits in the bottom-left corner of its cell because of the alignment set just
        ' above.
        Dim text11 As Report.Text.IText = cell4.AddText()
        text11.Style = normalStyle
        text11.AddContent(Res.Shared_Row)
        text11.AddContent("2", redSubscriptStyle)
        text11.AddContent(Res.Shared_Cell)
        text11.AddContent("1", redSubscriptStyle)

        ' merge the last 2 cells using the ColSpan property
        Dim cell5 As Report.Grid.IGridCell = row3.AddCell()
        ' set up nonpattern properties
        cell5.ColSpan = 2
        ' With ColSpan 2 this cell covers columns 2 and 3 (30 + 40), so row 2 needs only two cells
        ' against three columns.
        cell5.Background = New Report.Background(Graphics.Brushes.LightYellow)

        ' The longer filler text makes the merged cell taller than its neighbour, which shows off
        ' the bottom alignment of cell4.
        Dim text12 As Report.Text.IText = cell5.AddText()
        text12.Style = normalStyle
        text12.AddContent(Res.Shared_Row)
        text12.AddContent("2", redSubscriptStyle)
        text12.AddContent(Res.Shared_Cell)
        text12.AddContent("2", redSubscriptStyle)
        text12.AddContent(" " & Res.Shared_LoremIpsum1)

        ' add a gap between patterns
        section.AddGap().Height = New Report.FixedHeight(20)

        '=================================================
        ' FLOW PATTERN 
        '=================================================
        Dim flowPattern As New Report.Flow.FlowPattern

        ' set pattern properties applied on flow elements
        ' flow
        flowPattern.Borders = New Report.Borders(Graphics.Pens.Black)
        ' Vertical padding pads the top and bottom of the flow, while the column pattern below
        ' pads the left and right inside each column.
        flowPattern.Paddings.Vertical = 5
        flowPattern.Background = New Report.Background(New Graphics.Color(240, 240, 220))
        ' flow.column
        flowPattern.Column.Paddings.Horizontal = 5

        ' add a description
        Dim text13 As Report.Text.IText = section.AddText()
        text13.Style = normalStyle
        text13.Margins.Bottom = 10
        text13.AddContent(Res.Pattern_FlowPattern)

        ' add a flow
        Dim patternFlow As Report.Flow.IFlow = section.AddFlow()
        ' apply pattern, we want to apply all properties at once
        patternFlow.ApplyPattern(flowPattern)
        ' still we can apply instance properties explicitly which would overwrite pattern properties
        patternFlow.Width = New Report.RelativeWidth(50)
        ' set flow height to see its breakable ability
        patternFlow.Height = New Report.FixedHeight(150)

        ' set flow column properties, the first column will have a right border
        Dim column As Report.Flow.IFlowColumn = patternFlow.AddColumn()
        ' The two columns take 50 + 50 of the flow width.
        column.Width = New Report.RelativeWidth(50)
        ' Starting from an empty Borders lets only the right edge get a pen, which draws a single
        ' divider between the two columns.
        column.Borders = New Report.Borders()
        column.Borders.Right = New Report.Border(Graphics.Pens.Black)

        ' the second column
        patternFlow.AddColumn().Width = New Report.RelativeWidth(50)

        ' Texts are added to the flow itself, not to a column, so which column each lands in is
        ' left to the flow layout within the fixed height of 150.
        Dim text14 As Report.Text.IText = patternFlow.AddText()
        text14.Style = normalStyle
        text14.Margins.Bottom = 10
        text14.AddContent(Res.Shared_Item)
        ' The trailing space in the subscript keeps the item number apart from the filler text.
        text14.AddContent("1 ", redSubscriptStyle)
        text14.AddContent(Res.Shared_LoremIpsum1)

        Dim text15 As Report.Text.IText = patternFlow.AddText()
        text15.Style = normalStyle
        text15.Margins.Bottom = 10
        text15.AddContent(Res.Shared_Item)
        text15.AddContent("2 ", redSubscriptStyle)
        text15.AddContent(Res.Shared_LoremIpsum1)

        Dim text16 As Report.Text.IText = patternFlow.AddText()
        text16.Style = normalStyle
        text16.Margins.Bottom = 10
        text16.AddContent(Res.Shared_Item)
        text16.AddContent("3 ", redSubscriptStyle)
        text16.AddContent(Res.Shared_LoremIpsum1)

        ' add a page break
        section.AddPageBreak()

        '=================================================
        ' LIST PATTERN 
        '=================================================
        Dim listPattern As New Report.List.ListPattern

        ' set pattern properties applied on list elements
        ' list
        listPattern.Interval = 5
        ' All list items, and the sublist until its bullets are replaced, share this bullet type,
        ' indent and offset.
        listPattern.Bullets.Type = Global.Infragistics.Documents.Reports.Report.BulletType.DottedListBullet
        ' The {0} placeholder is filled for each item and followed by a literal period.
        listPattern.Bullets.Template = "{0}."
        listPattern.Bullets.Style = normalStyle
        ' The indent of 40 and the bullet offset of 25 are repeated on the sublist, because
        ' replacing its Bullets discards the pattern's values.
        listPattern.Bullets.Indent = 40
        listPattern.Bullets.OffsetX = 25

        ' add a description
        Dim text17 As Report.Text.IText = section.AddText()
        text17.Style = normalStyle
        text17.Margins.Bottom = 10
        text17.AddContent(Res.Pattern_ListPattern)

        ' add a list
        Dim patternList As Report.List.IList = section.AddList()
        ' apply pattern, we want to apply all properties at once
        patternList.ApplyPattern(listPattern)

        ' the first two list items has paddings defined by the pattern
        Dim text18 As Report.Text.IText = patternList.AddItem().AddText()
        ' The top-level items are added one at a time, and the third is kept in a variable so a
        ' sublist can hang from it.
        text18.Style = normalStyle
        text18.AddContent(Res.Shared_ListItem)

        Dim text19 As Report.Text.IText = patternList.AddItem().AddText()
        text19.Style = normalStyle
        text19.AddContent(Res.Shared_ListItem)

        ' get the last item
        Dim item As Report.List.IListItem = patternList.AddItem()

        ' local formatting overwriting pattern properties
        Dim text20 As Report.Text.IText = item.AddText()
        ' The item's own text comes before its sublist, so it appears above the nested entries.
        text20.Style = normalStyle
        text20.AddContent(Res.Shared_ListItem)

        ' get a sublist
        Dim sublist As Report.List.IList = item.AddList()
        ' apply pattern, we want to apply all properties at once
        sublist.ApplyPattern(listPattern)
        ' local formatting overwriting pattern properties
        sublist.Margins = New Report.Margins(0, 5)
        ' A new Bullets object replaces the pattern's bullets, so only the type given to its
        ' constructor is set until the lines below run.
        sublist.Bullets = New Report.List.Bullets(Global.Infragistics.Documents.Reports.Report.BulletType.SquareListBullet)
        ' Sublist bullets use the red subscript style, so they differ visibly from the parent
        ' bullets that use normalStyle.
        sublist.Bullets.Style = redSubscriptStyle
        sublist.Bullets.Indent = 40
        sublist.Bullets.OffsetX = 25

        ' the sublist items has paddings defined by the pattern
        Dim text21 As Report.Text.IText = sublist.AddItem().AddText()
        ' Each sublist item gets its own text styled with normalStyle, because the bullet style
        ' does not style item content.
        text21.Style = normalStyle
        text21.AddContent(Res.Shared_SublistItem)

        Dim text22 As Report.Text.IText = sublist.AddItem().AddText()
        text22.Style = normalStyle
        text22.AddContent(Res.Shared_SublistItem)

        Dim text23 As Report.Text.IText = sublist.AddItem().AddText()
        text23.Style = normalStyle
        text23.AddContent(Res.Shared_SublistItem)

        ' add more list items
        Dim text24 As Report.Text.IText = patternList.AddItem().AddText()
        ' These items are added after the sublist, so they continue the top-level list below the
        ' nested block.
        text24.Style = normalStyle
        text24.AddContent(Res.Shared_ListItem)

        Dim text25 As Report.Text.IText = patternList.AddItem().AddText()
        text25.Style = normalStyle
        text25.AddContent(Res.Shared_ListItem)

        ' add a gap between patterns
        section.AddGap().Height = New Report.FixedHeight(20)

        '=================================================
        ' TREE PATTERN 
        '=================================================
        Dim treePattern As New Global.Infragistics.Documents.Reports.Report.Tree.TreePattern

        ' set properties applied on tree elements
        ' tree.node
        treePattern.Node.Indent = 20
        ' Node spacing and the blue connecting lines come from the pattern for every node, root
        ' and children alike.
        treePattern.Node.Interval = 5
        treePattern.Node.Lines = New Report.Tree.Lines(Graphics.Pens.Blue)
        ' tree.node.caption
        treePattern.Node.Caption.Borders = New Report.Borders(Graphics.Pens.Black, 10)
        ' Caption padding of 5 keeps text clear of the caption's black border set just above.
        treePattern.Node.Caption.Paddings = New Global.Infragistics.Documents.Reports.Report.Paddings(5)
        treePattern.Node.Caption.Background = New Report.Background(New Graphics.Color(240, 240, 220))

        ' add a description
        Dim text26 As Report.Text.IText = section.AddText()
        text26.Style = normalStyle
        text26.Margins.Bottom = 10
        text26.AddContent(Res.Pattern_TreePattern)

        ' add a tree
        Dim patternTree As Report.Tree.ITree = section.AddTree()
        ' apply pattern
        patternTree.ApplyPattern(treePattern)

        ' get a root node
        Dim root As Report.Tree.INode = patternTree.Root
        ' set nonpattern properties
        root.Caption.Width = New Report.FixedWidth(200)
        ' The root overrides the pattern's caption fill with lavender and narrows its caption to a
        ' fixed 200.
        root.Caption.Background = New Report.Background(Graphics.Colors.Lavender)
        Dim text27 As Report.Text.IText = root.Caption.AddText()
        text27.Style = normalStyle
        text27.AddContent(Res.Pattern_RootNode)

        ' add children to the root
        Dim node As Report.Tree.INode = root.AddNode()
        ' set nonpattern properties
        node.Caption.Width = New Report.FixedWidth(300)
        ' Child captions are fixed at 300, wider than the root's 200, and keep the pattern's fill.
        Dim text28 As Report.Text.IText = node.Caption.AddText()
        text28.Style = normalStyle
        text28.AddContent(Res.Pattern_Child)
        text28.AddContent("1 ", redSubscriptStyle)
        text28.AddContent(Res.Shared_LoremIpsum1)

        ' Each child is added to root, so all three are siblings at the same depth.
        Dim node2 As Report.Tree.INode = root.AddNode()
        ' set nonpattern properties
        node2.Caption.Width = New Report.FixedWidth(300)
        Dim text29 As Report.Text.IText = node2.Caption.AddText()
        text29.Style = normalStyle
        text29.AddContent(Res.Pattern_Child)
        text29.AddContent("2 ", redSubscriptStyle)
        text29.AddContent(Res.Shared_LoremIpsum1)

        Dim node3 As Report.Tree.INode = root.AddNode()
        ' set nonpattern properties
        node3.Caption.Width = New Report.FixedWidth(300)
        Dim text30 As Report.Text.IText = node3.Caption.AddText()
        text30.Style = normalStyle
        text30.AddContent(Res.Pattern_Child)
        text30.AddContent("3 ", redSubscriptStyle)
        text30.AddContent(Res.Shared_LoremIpsum1)

        ' The report is published before it is opened, and OpenReport relies on this order.
        PublishReport()
        OpenReport()
    End Sub

#End Region '------ Pattern Direct Use ------


#Region " Printing "

    ''' <summary>
    ''' Adds two new sections to report directly instead of using the shared section, so each page
    ''' gets its own size, orientation and border.
    ''' </summary>
    Private Sub Printing_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Printing.Click
        SetupReportInfo(Res.Printing_Title)

        ' Letter size, margins of 35 and a dark blue border of width 5 are set here, and section2
        ' repeats them.
        Dim section1 As Report.Section.ISection = report.AddSection()
        section1.PageSize = Global.Infragistics.Documents.Reports.Report.PageSizes.Letter
        section1.PageMargins.All = 35
        section1.PageBorders = New Report.Borders(Graphics.Pens.DarkBlue, 5)

        Dim text1 As Report.Text.IText = section1.AddText()
        text1.Style = normalStyle
        text1.Margins.Left = 50
        text1.Margins.Top = 50
        ' The digits 1 and 2 mark which section each printed page comes from.
        text1.AddContent("1")

        Dim section2 As Report.Section.ISection = report.AddSection()
        section2.PageSize = Global.Infragistics.Documents.Reports.Report.PageSizes.Letter
        ' Landscape orientation is the only page setting that differs between the two sections.
        section2.PageOrientation = Global.Infragistics.Documents.Reports.Report.PageOrientation.Landscape
        section2.PageMargins.All = 35
        section2.PageBorders = New Report.Borders(Graphics.Pens.DarkBlue, 5)

        Dim text2 As Report.Text.IText = section2.AddText()
        text2.Style = normalStyle
        text2.Margins.Left = 50
        text2.Margins.Top = 50
        text2.AddContent("2")

        ' Publishing happens before the dialog opens, so cancelling skips printing but the report
        ' has already been published, and OpenReport is never called here.
        PublishReport()

        Dim printDlg As New System.Windows.Forms.PrintDialog()
        If printDlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' Only the printer name is taken from the dialog, so other choices made in it are not
            ' passed to Print.
            report.Print(printDlg.PrinterSettings.PrinterName)
        End If
    End Sub

#End Region

#Region " Rich Content "

    ''' <summary>
    ''' Adds a single text through AddRichContent instead of AddContent, so the combined string is
    ''' handed to the rich-content handling.
    ''' </summary>
    Private Sub RichContent_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichContent.Click
        SetupReportInfo(Res.RichContent_Title)

        Dim richText As Report.Text.IText = section.AddText()
        richText.Style = normalStyle
        ' A literal character is placed between two resource strings before the whole string is
        ' passed as rich content.
        richText.AddRichContent(Res.RichContent_Content1 & "⅞" & Res.RichContent_Content2)

        PublishReport()
        OpenReport()
    End Sub

#End Region

#Region " Rotator "

    ''' <summary>
    ''' Places two rotated texts side by side, one turned forward and one backward, below a
    ''' description.
    ''' </summary>
    Private Sub Rotator_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Rotator.Click
        SetupReportInfo(Res.Rotator_Title)
        Dim descriptionText As Report.Text.IText = section.AddText()
        descriptionText.Style = normalStyle
        descriptionText.Margins.Bottom = 5
        descriptionText.AddContent(Res.Rotator_Rotator)

        Dim group As Report.IGroup = section.AddGroup()
        ' A horizontal layout lines the two rotators up in one row instead of stacking them.
        group.Layout = Global.Infragistics.Documents.Reports.Report.Layout.Horizontal

        Dim forwardRotator As Report.IRotator = group.AddRotator()
        ' AutoWidth on both the rotator and its text lets their size follow the content rather
        ' than the section width.
        forwardRotator.Width = Global.Infragistics.Documents.Reports.Report.AutoWidth.Instance
        ' The right margin of 5 here and the left margin of 5 on the second rotator together leave
        ' a 10-unit gap between them.
        forwardRotator.Margins.Right = 5

        Dim textInRotator As Report.Text.IText = forwardRotator.AddText()
        textInRotator.Width = Global.Infragistics.Documents.Reports.Report.AutoWidth.Instance
        textInRotator.Style = normalStyle
        textInRotator.Paddings.All = 5
        ' The lavender and wheat backgrounds tell the two otherwise identical texts apart.
        textInRotator.Background = New Report.Background(Graphics.Brushes.Lavender)
        textInRotator.AddContent(Res.Rotator_RotatedText)

        Dim backwardRotator As Report.IRotator = group.AddRotator()
        backwardRotator.Width = Global.Infragistics.Documents.Reports.Report.AutoWidth.Instance
        backwardRotator.Margins.Left = 5
        ' Backward set to True is the only rotation difference between the two rotators, since
        ' both hold the same resource text.
        backwardRotator.Backward = True

        Dim textInBackwardRotator As Report.Text.IText = backwardRotator.AddText()
        textInBackwardRotator.Width = Global.Infragistics.Documents.Reports.Report.AutoWidth.Instance
        textInBackwardRotator.Style = normalStyle
        textInBackwardRotator.Paddings.All = 5
        textInBackwardRotator.Background = New Report.Background(Graphics.Brushes.Wheat)
        textInBackwardRotator.AddContent(Res.Rotator_RotatedText)

        PublishReport()
        OpenReport()
    End Sub

#End Region

#Region " RuledLine "

    ''' <summary>
    ''' Adds a description text followed by a single ruled line under it.
    ''' </summary>
    Private Sub RuledLine_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RuledLine.Click
        SetupReportInfo(Res.RuledLine_Title)
        Dim descriptionText As Report.Text.IText = section.AddText()
        descriptionText.Style = normalStyle
        descriptionText.AddContent(Res.RuledLine_Description)

        Dim ruleLine As Report.IRule = section.AddRule()
        ' The rule is drawn with an orange dashed pen of width 3.
        ruleLine.Pen = New Graphics.Pen(Graphics.Colors.Orange, 3, Graphics.DashStyle.Dash)
        ' A margin of 10 on every side keeps the line clear of the description and the page edges.
        ruleLine.Margins.All = 10

        ' Publishing comes before opening, as in the other handlers.
        PublishReport()
        OpenReport()
    End Sub

#End Region

End Class
End Namespace
