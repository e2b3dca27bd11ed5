' Builds sample documents with the Infragistics Reports object model, one document per button
' handler: a table with repeating parts, styled text blocks, page thumbnails, a node tree and
' viewer preferences. Each handler follows the same order. SetupReportInfo replaces the shared
' report and section, the handler adds content to that section, PublishReport writes the file, and
' OpenReport launches it. Because section is a shared field that every handler and
' AddContentToReport write into, content added before SetupReportInfo would land in the previous
' document. Publishing before all content is added would write an incomplete file.
Option Strict On

Imports Infragistics.Documents.Reports.Report
Imports Infragistics.Documents.Reports.Report.Text
Imports Infragistics.Documents.Reports.Report.Tree
Imports Infragistics.Documents.Reports.Report.Table
Imports Infragistics.Documents.Reports.Report.Section
Imports Infragistics.Documents.Reports.Report.Projection
Imports ReportGraphics = Infragistics.Documents.Reports.Graphics
Imports ReportModel = Infragistics.Documents.Reports.Report
Imports PrintingPreferences = Infragistics.Documents.Reports.Report.Preferences.Printing

Namespace DocumentExporterGallery.Infragistics.Guidance.Documents

	Partial Public Class Main
		Inherits Form


		''' <summary>
		''' Builds a table demo with an intro paragraph, a header and footer that repeat, a divider,
		''' two fixed rows and twelve generated rows of random height. The table can therefore run
		''' across several pages and show the repeated parts.
		''' </summary>
		Private Sub Table_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Table.Click
			' Must run first, because it creates the fresh report and section that every later
			' AddText and AddTable call writes into.
			SetupReportInfo(My.Resources.Resources.Table_Title)
			Dim reportText As IText
			reportText = Main.section.AddText()
			reportText.Style = Main.normalStyle
			reportText.Margins.Bottom = 5F
			reportText.AddContent(My.Resources.Resources.Table_Table)

			Dim reportTable As ITable = Main.section.AddTable()
			' The CType(..., Byte) casts select the byte-component Color constructor, since Option
			' Strict On forbids implicit narrowing from Integer to Byte.
			reportTable.Background = New Background(New ReportGraphics.Color(CType(240, Byte), CType(240, Byte), CType(220, Byte)))
			reportTable.Borders = New Borders(ReportGraphics.Pens.Black)
			reportTable.Margins.Top = 5F
			reportTable.Margins.Bottom = 5F

			'Adding a single ITableHeader
			Dim header As ITableHeader = reportTable.Header
			header.Height = New FixedHeight(35F)
			' With Repeat set, the header is drawn again on each page the table occupies; the
			' footer below uses the same setting.
			header.Repeat = True
			Dim headerCell As ITableCell = header.AddCell()
			headerCell.Borders = New Borders(ReportGraphics.Pens.Black)
			headerCell.Background = New Background(New ReportGraphics.Color(CType(220, Byte), CType(240, Byte), CType(240, Byte)))
			headerCell.Alignment.Vertical = Alignment.Middle
			reportText = headerCell.AddText()
			reportText.Style = normalStyle
			reportText.Alignment = TextAlignment.Center
			reportText.AddContent(My.Resources.Resources.Table_TableHeader)

			'Adding a single ITableFooter
			Dim footer As ITableFooter = reportTable.Footer
			footer.Height = New FixedHeight(35F)
			footer.Repeat = True
			Dim footerCell As ITableCell = footer.AddCell()
			footerCell.Borders = New Borders(ReportGraphics.Pens.Black)
			footerCell.Background = New Background(New ReportGraphics.Color(CType(220, Byte), CType(220, Byte), CType(240, Byte)))
			footerCell.Alignment.Vertical = Alignment.Middle
			reportText = footerCell.AddText()
			reportText.Style = normalStyle
			reportText.Alignment = TextAlignment.Center
			reportText.AddContent(My.Resources.Resources.Table_TableFooter)

			'Adding a single ITableDivider
			Dim divider As ITableDivider = reportTable.Divider
			divider.Height = New FixedHeight(20F)
			divider.Inner = True
			Dim dividerCell As ITableCell = divider.AddCell()
			dividerCell.Borders = New Borders(ReportGraphics.Pens.Black)
			dividerCell.Background = New Background(ReportGraphics.Brushes.White)
			dividerCell.Alignment.Vertical = Alignment.Middle
			reportText = dividerCell.AddText()
			reportText.Style = normalStyle
			reportText.Alignment = TextAlignment.Center
			reportText.AddContent(My.Resources.Resources.Table_TableDivider)

			'Adding a single ITableRow
			Dim row1 As ITableRow = reportTable.AddRow()
			Dim row1Cell1 As ITableCell = row1.AddCell()
			' Cell widths are relative: 30 plus 70 gives the first column 30 percent and the
			' second 70 percent of the row, and row 2 uses a single cell at 100 so it spans the
			' full width.
			row1Cell1.Width = New RelativeWidth(30F)
			row1Cell1.Borders = New Borders(ReportGraphics.Pens.Black)
			row1Cell1.Alignment.Vertical = Alignment.Middle
			row1Cell1.Paddings.All = 5F
			reportText = row1Cell1.AddText()
			reportText.Style = normalStyle
			reportText.Alignment.Horizontal = Alignment.Center
			reportText.AddContent(My.Resources.Resources.Shared_Row)
			' The digit is added as its own run in redSubscriptStyle, so only the number takes
			' that style while the labels keep normalStyle; row 1 cell 1 renders as the row label,
			' subscript 1, the cell label, subscript 1.
			reportText.AddContent("1", redSubscriptStyle)
			reportText.AddContent(My.Resources.Resources.Shared_Cell)
			reportText.AddContent("1", redSubscriptStyle)

			Dim row1Cell2 As ITableCell = row1.AddCell()
			row1Cell2.Width = New RelativeWidth(70F)
			row1Cell2.Borders = New Borders(ReportGraphics.Pens.Black)
			row1Cell2.Background = New Background(ReportGraphics.Brushes.White)
			row1Cell2.Paddings.All = 5F
			reportText = row1Cell2.AddText()
			reportText.Style = normalStyle
			reportText.Margins.Bottom = 5F
			reportText.AddContent(My.Resources.Resources.Shared_Row)
			reportText.AddContent("1", redSubscriptStyle)
			reportText.AddContent(My.Resources.Resources.Shared_Cell)
			reportText.AddContent("2", redSubscriptStyle)
			' The path starts from the startup folder, drops any trailing characters found in
			' _binSuffix, then appends Resources\image.jpg; TextButton_Click builds the same path.
			Dim image As IImage = row1Cell2.AddImage(New ReportGraphics.Image(System.Windows.Forms.Application.StartupPath.TrimEnd(Me._binSuffix) + "Resources\image.jpg"))
			' A relative width of 100 fills the cell, and KeepRatio scales the height to match, so
			' the image keeps its proportions.
			image.Width = New RelativeWidth(100F)
			image.KeepRatio = True

			'Adding another ITableRow
			Dim row2 As ITableRow = reportTable.AddRow()
			Dim row2Cell1 As ITableCell = row2.AddCell()
			row2Cell1.Width = New RelativeWidth(100F)
			row2Cell1.Borders = New Borders(ReportGraphics.Pens.Black)
			row2Cell1.Paddings.All = 5F
			reportText = row2Cell1.AddText()
			reportText.Style = normalStyle
			reportText.Margins.Bottom = 5F
			reportText.AddContent(My.Resources.Resources.Shared_Row)
			reportText.AddContent("2", redSubscriptStyle)
			reportText.AddContent(My.Resources.Resources.Shared_Cell)
			reportText.AddContent("1", redSubscriptStyle)
			reportText = row2Cell1.AddText()
			reportText.Style = normalStyle
			reportText.Alignment.Horizontal = Alignment.Justify
			reportText.AddContent(My.Resources.Resources.Shared_LoremIpsum1 + My.Resources.Resources.Shared_LoremIpsum2)

			' A new Random per click, so the number of extra lines differs between rows and
			' between runs.
			Dim random As Random = New Random()
			' r starts at 3 because rows 1 and 2 were added above; 3 To 14 adds 12 more rows,
			' giving 14 rows in total.
			For r = 3 To 14
				'Adding a 'r'-th ITableRow with 'i' extra ITextLines in the second column
				Dim rowr As ITableRow = reportTable.AddRow()
				Dim rowrCell1 As ITableCell = rowr.AddCell()
				rowrCell1.Width = New RelativeWidth(30F)
				rowrCell1.Borders = New Borders(ReportGraphics.Pens.Black)
				rowrCell1.Alignment.Vertical = Alignment.Middle
				rowrCell1.Paddings.All = 5F
				reportText = rowrCell1.AddText()
				reportText.Style = normalStyle
				reportText.Alignment.Horizontal = Alignment.Center
				reportText.AddContent(My.Resources.Resources.Shared_Row)
				reportText.AddContent(r.ToString(), redSubscriptStyle)
				reportText.AddContent(My.Resources.Resources.Shared_Cell)
				reportText.AddContent("1", redSubscriptStyle)

				Dim rowrCell2 As ITableCell = rowr.AddCell()
				rowrCell2.Width = New RelativeWidth(70F)
				rowrCell2.Borders = New Borders(ReportGraphics.Pens.Black)
				rowrCell2.Alignment.Vertical = Alignment.Middle
				rowrCell2.Paddings.All = 5F
				reportText = rowrCell2.AddText()
				reportText.Style = normalStyle
				reportText.Margins.Bottom = 5F
				reportText.AddContent(My.Resources.Resources.Shared_Row)
				reportText.AddContent(r.ToString(), redSubscriptStyle)
				reportText.AddContent(My.Resources.Resources.Shared_Cell)
				reportText.AddContent("2", redSubscriptStyle)
				reportText = rowrCell2.AddText()
				reportText.Style = normalStyle
				reportText.AddContent(My.Resources.Resources.Shared_LoremIpsum1 + My.Resources.Resources.Shared_LoremIpsum2)
				' random.Next(5) returns 0 to 4, so each row gets zero to four extra lines; on 0
				' the loop 1 To 0 does not run. Each extra line starts with AddLineBreak, so it
				' stays inside the same text element on a new line.
				For i = 1 To random.Next(5)
					reportText.AddLineBreak()
					reportText.AddContent(My.Resources.Resources.Shared_ExtraTextLine)
					reportText.AddContent(i.ToString(), redSubscriptStyle)
				Next
			Next

			'Publish and open the report
			PublishReport()
			' OpenReport launches the file that PublishReport has just written, so the two calls
			' must stay in this order.
			OpenReport()
		End Sub

		''' <summary>
		''' Uses a one-row, two-cell table as a two-column layout. The left cell shows left, right,
		''' centered and justified paragraphs; the right cell shows mixed styles, a drop cap and two
		''' image placements. Each demo paragraph follows a plain caption paragraph.
		''' </summary>
		Private Sub TextButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TextButton.Click
			SetupReportInfo(My.Resources.Resources.Text_Title)

			' The table itself is not kept; only its single row is needed to place two cells side
			' by side.
			Dim row As ITableRow = Main.section.AddTable().AddRow()
			Dim cell1 As ITableCell = row.AddCell()
			' The left cell's right margin of 10 and the right cell's left margin of 10 together
			' put 20 units between the columns.
			cell1.Margins.Right = 10F
			Dim loremIpsumText As IText
			loremIpsumText = cell1.AddText()
			loremIpsumText.Style = normalStyle
			loremIpsumText.AddContent(My.Resources.Resources.Text_LeftAligned)
			loremIpsumText = cell1.AddText()
			loremIpsumText.Style = normalStyle
			' Every demo paragraph uses the same box: interval 2, dotted dark-blue border of width
			' 1, vertical margin 10, padding 10 and the same background. Only alignment,
			' first-line indent and content vary, so differences between blocks come from those
			' settings.
			loremIpsumText.Interval = 2F
			loremIpsumText.Indents.First = 50F
			loremIpsumText.Borders = New Borders(New ReportGraphics.Pen(ReportGraphics.Colors.DarkBlue, 1F, ReportGraphics.DashStyle.Dot))
			loremIpsumText.Margins.Vertical = 10F
			loremIpsumText.Paddings.All = 10F
			loremIpsumText.Background = New Background(New ReportGraphics.Color(CType(240, Byte), CType(240, Byte), CType(220, Byte)))
			loremIpsumText.Alignment = TextAlignment.Left
			loremIpsumText.AddContent(My.Resources.Resources.Shared_LoremIpsum1 + My.Resources.Resources.Shared_LoremIpsum2)
			loremIpsumText = cell1.AddText()
			loremIpsumText.Style = normalStyle
			loremIpsumText.AddContent(My.Resources.Resources.Text_RightAligned)
			loremIpsumText = cell1.AddText()
			loremIpsumText.Style = normalStyle
			loremIpsumText.Interval = 2F
			loremIpsumText.Indents.First = 50F
			loremIpsumText.Borders = New Borders(New ReportGraphics.Pen(ReportGraphics.Colors.DarkBlue, 1F, ReportGraphics.DashStyle.Dot))
			loremIpsumText.Margins.Vertical = 10F
			loremIpsumText.Paddings.All = 10F
			loremIpsumText.Background = New Background(New ReportGraphics.Color(CType(240, Byte), CType(240, Byte), CType(220, Byte)))
			loremIpsumText.Alignment = TextAlignment.Right
			loremIpsumText.AddContent(My.Resources.Resources.Shared_LoremIpsum1 + My.Resources.Resources.Shared_LoremIpsum2)
			loremIpsumText = cell1.AddText()
			loremIpsumText.Style = normalStyle
			loremIpsumText.AddContent(My.Resources.Resources.Text_Centered)
			loremIpsumText = cell1.AddText()
			loremIpsumText.Style = normalStyle
			' Unlike the other demo blocks, the centered paragraph sets no first-line indent of
			' 50.
			loremIpsumText.Interval = 2F
			loremIpsumText.Borders = New Borders(New ReportGraphics.Pen(ReportGraphics.Colors.DarkBlue, 1F, ReportGraphics.DashStyle.Dot))
			loremIpsumText.Margins.Vertical = 10F
			loremIpsumText.Paddings.All = 10F
			loremIpsumText.Background = New Background(New ReportGraphics.Color(CType(240, Byte), CType(240, Byte), CType(220, Byte)))
			loremIpsumText.Alignment = TextAlignment.Center
			loremIpsumText.AddContent(My.Resources.Resources.Shared_LoremIpsum1 + My.Resources.Resources.Shared_LoremIpsum2)
			loremIpsumText = cell1.AddText()
			loremIpsumText.Style = normalStyle
			loremIpsumText.AddContent(My.Resources.Resources.Text_Justified)
			loremIpsumText = cell1.AddText()
			loremIpsumText.Style = normalStyle
			loremIpsumText.Interval = 2F
			loremIpsumText.Indents.First = 50F
			loremIpsumText.Borders = New Borders(New ReportGraphics.Pen(ReportGraphics.Colors.DarkBlue, 1F, ReportGraphics.DashStyle.Dot))
			loremIpsumText.Margins.Vertical = 10F
			loremIpsumText.Paddings.All = 10F
			loremIpsumText.Background = New Background(New ReportGraphics.Color(CType(240, Byte), CType(240, Byte), CType(220, Byte)))
			loremIpsumText.Alignment = TextAlignment.Justify
			loremIpsumText.AddContent(My.Resources.Resources.Shared_LoremIpsum1 + My.Resources.Resources.Shared_LoremIpsum2)

			Dim cell2 As ITableCell = row.AddCell()
			cell2.Margins.Left = 10F
			loremIpsumText = cell2.AddText()
			loremIpsumText.Style = normalStyle
			loremIpsumText.AddContent(My.Resources.Resources.Text_MultipleStyles)
			loremIpsumText = cell2.AddText()
			loremIpsumText.Style = normalStyle
			loremIpsumText.Interval = 2F
			loremIpsumText.Indents.First = 50F
			loremIpsumText.Borders = New Borders(New ReportGraphics.Pen(ReportGraphics.Colors.DarkBlue, 1F, ReportGraphics.DashStyle.Dot))
			loremIpsumText.Margins.Vertical = 10F
			loremIpsumText.Paddings.All = 10F
			loremIpsumText.Background = New Background(New ReportGraphics.Color(CType(240, Byte), CType(240, Byte), CType(220, Byte)))
			loremIpsumText.Alignment = TextAlignment.Justify
			loremIpsumText.AddContent(My.Resources.Resources.Shared_LoremIpsum1)
			' The second half of the text is added as a separate run in greenStyle, so one
			' paragraph mixes two styles.
			loremIpsumText.AddContent(My.Resources.Resources.Shared_LoremIpsum2, greenStyle)
			loremIpsumText = cell2.AddText()
			loremIpsumText.Style = normalStyle
			loremIpsumText.AddContent(My.Resources.Resources.Text_DropCap)
			loremIpsumText = cell2.AddText()
			loremIpsumText.Style = normalStyle
			loremIpsumText.Interval = 2F
			loremIpsumText.Borders = New Borders(New ReportGraphics.Pen(ReportGraphics.Colors.DarkBlue, 1F, ReportGraphics.DashStyle.Dot))
			loremIpsumText.Margins.Vertical = 10F
			loremIpsumText.Paddings.All = 10F
			loremIpsumText.Background = New Background(New ReportGraphics.Color(CType(240, Byte), CType(240, Byte), CType(220, Byte)))
			loremIpsumText.Alignment = TextAlignment.Justify
			' FirstLetter gets a red font of size 25 and a right indent of 5, which sets the
			' paragraph's opening character apart in size and colour from the rest.
			loremIpsumText.FirstLetter = New FirstLetter()
			loremIpsumText.FirstLetter.Style = New Style(New ReportGraphics.Font(My.Resources.Resources.Shared_FontName, 25), ReportGraphics.Brushes.Red)
			loremIpsumText.FirstLetter.Indents.Right = 5F
			loremIpsumText.AddContent(My.Resources.Resources.Shared_LoremIpsum1 + My.Resources.Resources.Shared_LoremIpsum2)
			loremIpsumText = cell2.AddText()
			loremIpsumText.Style = normalStyle
			loremIpsumText.AddContent(My.Resources.Resources.Text_WrappedImage)
			loremIpsumText = cell2.AddText()
			loremIpsumText.Style = normalStyle
			loremIpsumText.Interval = 2F
			loremIpsumText.Borders = New Borders(New ReportGraphics.Pen(ReportGraphics.Colors.DarkBlue, 1F, ReportGraphics.DashStyle.Dot))
			loremIpsumText.Margins.Vertical = 10F
			loremIpsumText.Paddings.All = 10F
			loremIpsumText.Background = New Background(New ReportGraphics.Color(CType(240, Byte), CType(240, Byte), CType(220, Byte)))
			loremIpsumText.Alignment = TextAlignment.Justify
			' The image goes in before any text, sized 60 by 35 with indents of 5 and aligned
			' right, so it sits at the start of the paragraph against the right side.
			loremIpsumText.AddContent(New ReportGraphics.Image(System.Windows.Forms.Application.StartupPath.TrimEnd(Me._binSuffix) + "Resources\image.jpg"), New ReportGraphics.Size(60F, 35F), New Indents(5F), ImageAlignment.Right)
			loremIpsumText.AddContent(My.Resources.Resources.Shared_LoremIpsum1 + My.Resources.Resources.Shared_LoremIpsum2)
			loremIpsumText = cell2.AddText()
			loremIpsumText.Style = normalStyle
			loremIpsumText.AddContent(My.Resources.Resources.Text_InlineImage)
			loremIpsumText = cell2.AddText()
			loremIpsumText.Style = normalStyle
			loremIpsumText.Interval = 2F
			loremIpsumText.Indents.First = 50F
			loremIpsumText.Borders = New Borders(New ReportGraphics.Pen(ReportGraphics.Colors.DarkBlue, 1F, ReportGraphics.DashStyle.Dot))
			loremIpsumText.Margins.Vertical = 10F
			loremIpsumText.Paddings.All = 10F
			loremIpsumText.Background = New Background(New ReportGraphics.Color(CType(240, Byte), CType(240, Byte), CType(220, Byte)))
			loremIpsumText.Alignment = TextAlignment.Justify
			loremIpsumText.AddContent(My.Resources.Resources.Shared_LoremIpsum1)
			' Here the image is inserted between the two text runs with left alignment, so it
			' follows LoremIpsum1 rather than opening the paragraph.
			loremIpsumText.AddContent(New ReportGraphics.Image(System.Windows.Forms.Application.StartupPath.TrimEnd(Me._binSuffix) + "Resources\image.jpg"), New ReportGraphics.Size(60F, 35F), New Indents(5F), ImageAlignment.Left)
			loremIpsumText.AddContent(My.Resources.Resources.Shared_LoremIpsum2)

			'Publish and open the report
			PublishReport()
			OpenReport()
		End Sub

		''' <summary>
		''' Renders three pages that each hold one large number, lays them out with report.Generate,
		''' and saves each page as a PNG and an EMF at quarter scale. After that it publishes the
		''' full document.
		''' </summary>
		Private Sub Thumbnails_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Thumbnails.Click
			SetupReportInfo(My.Resources.Resources.Thumbnails_Title)

			' One bold style, font size 450 with a yellow-to-red gradient brush, is shared by all
			' three text blocks.
			Dim textStyle As Style = New Style(New ReportGraphics.Font(My.Resources.Resources.Shared_FontName, 450, ReportGraphics.FontStyle.Bold), New ReportGraphics.LinearGradientBrush(ReportGraphics.Colors.Yellow, ReportGraphics.Colors.Red, 15F))
			For i As Integer = 1 To 3
				Dim reportText As IText = section.AddText()
				reportText.Style = textStyle
				reportText.Margins.Top = 100F
				reportText.Alignment = TextAlignment.Center
				reportText.AddContent(i.ToString())

				' Page breaks go only between pages: i = 1 and i = 2 each add one, so three text
				' blocks give three pages with no trailing blank page.
				If (i < 3) Then
					'Add a page break if this is not the last section
					section.AddPageBreak()
				End If
			Next

			'Generate the projection and retrieve the pages
			Dim pages As IProjectionPageCollection = report.Generate()
			'Setting thumbnails of 25% scale
			Dim thumbnailScale As Single = 0.25F
			'Saving the thumbnails of the pages
			Dim pageNumber As Integer = 1
			' Generate runs after all content is added, so the collection covers every page.
			' pageNumber starts at 1 and increments per page, so this report's pages are numbered
			' 1, 2 and 3, and both save calls get the same page, scale and number.
			For Each page As IProjectionPage In pages
				ThumbnailsExample.SavePNG(page, thumbnailScale, pageNumber)
				ThumbnailsExample.SaveEMF(page, thumbnailScale, pageNumber)
				pageNumber += 1
			Next

			'Publish and open the report
			PublishReport()
			OpenReport()
		End Sub

		''' <summary>
		''' Builds a tree: an intro paragraph, then a root node with a caption 200 wide and three
		''' child nodes with captions 300 wide.
		''' </summary>
		Private Sub Tree_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Tree.Click
			SetupReportInfo(My.Resources.Resources.Tree_Title)
			Dim reportText As IText
			reportText = Main.section.AddText()
			reportText.Style = Main.normalStyle
			reportText.Margins.Bottom = 5F
			reportText.AddContent(My.Resources.Resources.Tree_Tree)

			Dim root As INode = section.AddTree().Root
			root.Caption.Width = New FixedWidth(200F)
			root.Caption.Borders = New Borders(ReportGraphics.Pens.Black, 10F)
			root.Caption.Paddings = New Paddings(5F)
			root.Caption.Background = New Background(ReportGraphics.Colors.Lavender)
			' Indent, Interval and Lines are set only on the root node; the three children set
			' only caption width, border, padding and background.
			root.Indent = 20F
			root.Interval = 5F
			root.Lines = New Lines(ReportGraphics.Pens.Blue)
			Dim rootText As IText = root.Caption.AddText()
			rootText.Style = normalStyle
			' The label is a redStyle run and the body text a normalStyle run within one text
			' element.
			rootText.AddContent(My.Resources.Resources.Tree_Root, redStyle)
			rootText.AddContent(My.Resources.Resources.Shared_LoremIpsum1)

			Dim node1 As INode = root.AddNode()
			node1.Caption.Width = New FixedWidth(300F)
			node1.Caption.Borders = New Borders(ReportGraphics.Pens.Black, 10F)
			node1.Caption.Paddings = New Paddings(5F)
			node1.Caption.Background = New Background(New ReportGraphics.Color(CType(240, Byte), CType(240, Byte), CType(220, Byte)))
			Dim node1Text As IText = node1.Caption.AddText()
			node1Text.Style = normalStyle
			node1Text.AddContent(My.Resources.Resources.Tree_Child)
			' The child numbers are literal strings in redStyle, each with a trailing ". ", so the
			' caption reads as a numbered item before the body text.
			node1Text.AddContent("1. ", redStyle)
			node1Text.AddContent(My.Resources.Resources.Shared_LoremIpsum1)

			Dim node2 As INode = root.AddNode()
			node2.Caption.Width = New FixedWidth(300F)
			node2.Caption.Borders = New Borders(ReportGraphics.Pens.Black, 10F)
			node2.Caption.Paddings = New Paddings(5F)
			node2.Caption.Background = New Background(New ReportGraphics.Color(CType(240, Byte), CType(240, Byte), CType(220, Byte)))
			Dim node2Text As IText = node2.Caption.AddText()
			node2Text.Style = normalStyle
			node2Text.AddContent(My.Resources.Resources.Tree_Child)
			node2Text.AddContent("2. ", redStyle)
			node2Text.AddContent(My.Resources.Resources.Shared_LoremIpsum1)

			Dim node3 As INode = root.AddNode()
			node3.Caption.Width = New FixedWidth(300F)
			node3.Caption.Borders = New Borders(ReportGraphics.Pens.Black, 10F)
			node3.Caption.Paddings = New Paddings(5F)
			node3.Caption.Background = New Background(New ReportGraphics.Color(CType(240, Byte), CType(240, Byte), CType(220, Byte)))
			Dim node3Text As IText = node3.Caption.AddText()
			node3Text.Style = normalStyle
			node3Text.AddContent(My.Resources.Resources.Tree_Child)
			node3Text.AddContent("3. ", redStyle)
			node3Text.AddContent(My.Resources.Resources.Shared_LoremIpsum1)

			'Publishing and opening
			PublishReport()
			OpenReport()
		End Sub

		''' <summary>
		''' Sets PDF viewer preferences that hide the menu bar, toolbar and window UI, then adds one
		''' descriptive paragraph.
		''' </summary>
		Private Sub ViewerPreferences_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ViewerPreferences.Click
			SetupReportInfo(My.Resources.Resources.ViewerPreferences_Title)

			'Setting the preferences to customize the viewing of the PDF document
			report.Preferences.PDF.Viewer.HideMenubar = True
			' These are properties of the report that SetupReportInfo just created, so they must
			' be set after that call and before PublishReport; set earlier, they would be
			' discarded when the report is replaced.
			report.Preferences.PDF.Viewer.HideToolbar = True
			report.Preferences.PDF.Viewer.HideWindowUI = True

			' The one-argument overload applies normalStyle.
			AddContentToReport(My.Resources.Resources.ViewerPreferences_Description)

			'Publish and open the report
			PublishReport()
			OpenReport()
		End Sub

		''' <summary>
		''' Replaces the report with a new one, so nothing from an earlier click carries over. It
		''' then sets metadata and Letter portrait printing with FitToMargins, and creates the
		''' default section; every handler calls it before adding content.
		''' </summary>
		Private Sub SetupReportInfo(ByVal title As String)
			report = New ReportModel.Report()

			'Setting the metadata
			report.Info.Title = title
			report.Info.Author = Main.AUTHOR
			report.Info.Creator = Main.CREATOR
			report.Info.Copyright = Me.COPYRIGHT

			'Setting the printing preferences
			report.Preferences.Printing.PaperSize = PrintingPreferences.PaperSize.Letter
			report.Preferences.Printing.PaperOrientation = PrintingPreferences.PaperOrientation.Portrait
			report.Preferences.Printing.FitToMargins = True

			' Must follow the report assignment, because the section is added to the new report.
			SetupDefaultSection()
		End Sub

		''' <summary>
		''' Adds the section every handler writes into: a Letter page with margins of 35 on all
		''' sides, plus page numbering.
		''' </summary>
		Private Sub SetupDefaultSection()
			'Adding a ISection to the report
			section = report.AddSection()
			section.PageSize = PageSizes.Letter
			section.PageMargins.All = 35F

			'Adding a footer with page numbering
			section.PageNumbering = New PageNumbering()
			section.PageNumbering.Style = New Style(New ReportGraphics.Font(My.Resources.Resources.Shared_FontName, 12), ReportGraphics.Brushes.Black)
			' The template comes from resources. SkipFirst False numbers the first page too, and
			' OffsetX -10 shifts the right-aligned number 10 units leftward.
			section.PageNumbering.Template = My.Resources.Resources.Sections_PagingTemplate
			section.PageNumbering.[Continue] = True
			section.PageNumbering.SkipFirst = False
			section.PageNumbering.Alignment = PageNumberAlignment.Right
			section.PageNumbering.OffsetX = -10
		End Sub

		''' <summary>
		''' A Shared overload that defaults the style to normalStyle; being Shared it reaches only
		''' shared state, which works because section and normalStyle are shared fields of Main.
		''' </summary>
		Private Shared Sub AddContentToReport(ByVal content As String)
			Main.AddContentToReport(content, Main.normalStyle)
		End Sub

		Private Shared Sub AddContentToReport(ByVal content As String, ByVal style As Style)
			' Appends one text element to the current section, so calls must come after
			' SetupReportInfo and appear in call order.
			Dim reportText As IText = section.AddText()
			reportText.Style = style
			reportText.AddContent(content)
		End Sub

		''' <summary>
		''' Writes the report to ReportFileName in exportFileFormat; an exception thrown here
		''' reaches the click handler, which does not catch it.
		''' </summary>
		Private Sub PublishReport()
			report.Publish(ReportFileName, exportFileFormat)
		End Sub

		Private Sub OpenReport()
			' Starts a process from the path just published, relying on the system to open it with
			' the program associated with its file type, so PublishReport must run first.
			System.Diagnostics.Process.Start(ReportFileName)
		End Sub

	End Class

End Namespace
