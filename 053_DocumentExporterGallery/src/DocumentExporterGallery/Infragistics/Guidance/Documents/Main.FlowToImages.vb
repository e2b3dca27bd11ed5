#Region "Imports"

Imports Infragistics.Documents.Reports.Report
Imports Infragistics.Documents.Reports.Report.Text
Imports Infragistics.Documents.Reports.Report.Flow
Imports Infragistics.Documents.Reports.Report.Grid
Imports Infragistics.Documents.Reports.Report.Section
Imports Infragistics.Documents.Reports.Graphics

#End Region ' Imports

Namespace DocumentExporterGallery.Infragistics.Guidance.Documents

    Partial Public Class Main
        Inherits System.Windows.Forms.Form

#Region "Fields"

        ' Data

#End Region ' Fields

#Region "Controls"

#End Region ' Controls

#Region "Initialize"

#End Region ' Initialize

#Region "Protected"

#Region "Flow_Click"
        Private Sub Flow_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Flow.Click
            SetupReportInfo(My.Resources.Flow_Title)

            ' Flow creates nested report, which behaves exactly like the normal report.
            ' It can contain multiple text, flow and grid elements.
            ' The topmost flow then stretches its content over multiple columns.

            ' Introductory text
            Dim textInfo = section.AddText()
            textInfo.Style = normalStyle
            textInfo.Margins.Bottom = 5F
            textInfo.AddContent(My.Resources.Flow_ByColumns)

            Dim reportFlow = section.AddFlow()
            reportFlow.Borders = New Borders(Pens.Black, 5)
            reportFlow.Margins.Vertical = 5
            reportFlow.Paddings.All = 5
            reportFlow.Background = New Background(New Color(240, 240, 220))

            ' Add first column
            Dim leftColumn = reportFlow.AddColumn()
            ' The two relative widths, 40 and 60, split the flow 40:60. The right border and the
            ' two 5-unit paddings keep the text off the dividing line.
            leftColumn.Width = New RelativeWidth(40)
            leftColumn.Borders.Right = New Border(Pens.Black)
            leftColumn.Paddings.Right = 5

            ' Add second column
            Dim rightColumn = reportFlow.AddColumn()
            rightColumn.Width = New RelativeWidth(60)
            rightColumn.Paddings.Left = 5

            ' Add 19 paragraphs of text
            For i As Integer = 1 To 19
                ' Each text is added to the flow itself, not to a column. The flow places the
                ' paragraphs into the left column first and then carries them on into the right
                ' one.
                Dim column = reportFlow.AddText()
                column.Style = normalStyle
                column.Alignment.Horizontal = Alignment.Justify
                column.Margins.All = 5

                ' Red number of full stop at the beggining of the paragraph
                column.AddContent(i.ToString() + ". ", redStyle)
                column.AddContent(My.Resources.Shared_LoremIpsum1 + My.Resources.Shared_LoremIpsum2)
            Next

            ' Introductory text
            Dim textInfo2 = section.AddText()
            textInfo2.Style = normalStyle
            textInfo2.Margins.Vertical = 5
            textInfo2.AddContent(My.Resources.Flow_ByRows)

            ' The first flow is already in the section, so reusing the variable only makes it
            ' point at the new flow.
            reportFlow = section.AddFlow()
            reportFlow.Borders = New Borders(Pens.Black, 5)
            reportFlow.Margins.Vertical = 5
            reportFlow.Paddings.All = 5
            reportFlow.Background = New Background(New Color(240, 240, 220))
            reportFlow.Alignment.Horizontal = Alignment.Justify

            ' Add 14 paragraphs of text
            For i As Integer = 1 To 14
                Dim paragraph = reportFlow.AddText()
                paragraph.Style = normalStyle
                ' At 30% each, no more than three paragraphs can share a row, so the 14 paragraphs
                ' run over several rows.
                paragraph.Width = New RelativeWidth(30)
                paragraph.Margins.All = 5

                ' Red number of full stop at the beggining of the paragraph
                paragraph.AddContent(i.ToString() + ". ", redStyle)
                paragraph.AddContent(My.Resources.Shared_LoremIpsum1)
            Next

            ' Publish the document and open it
            PublishReport()
            OpenReport()
        End Sub
#End Region ' Flow_Click

#Region "FontEmbedding_Click"

        Private Sub FontEmbedding_Click(ByVal sender As Object, ByVal e As EventArgs) Handles FontEmbedding.Click
            SetupReportInfo(My.Resources.FontEmbedding_Title)

            ' Font embedding shows how to optimize fonts. For example, if the text is
            ' large and its font is big, we can choose to embed only the letters which
            ' are used so that the font is smaller and the text which we added is
            ' readable on different computers - even if they do not have installed the desired font

            ' Defining style which will be used for the content to be optimized
            Dim embeddedStyle = New Style(New Font(My.Resources.Shared_FontName, 14), Brushes.Black)

            ' Setting the subset and enbedding property - these are the two properties for
            ' optimizing the font
            embeddedStyle.Font.Preferences.Embed = True
            ' These preferences are set on this local style before any content uses it, so they
            ' apply only to text added with embeddedStyle. Subset embeds only the letters that
            ' actually appear in that text.
            embeddedStyle.Font.Preferences.Subset = True

            ' Creating some text content
            AddContentToReport(My.Resources.FontEmbedding_ContentHeader, embeddedStyle)
            AddContentToReport(My.Resources.FontEmbedding_ContentDescription, embeddedStyle)

            ' Publish the document and open it
            PublishReport()
            OpenReport()
        End Sub

#End Region ' FontEmbedding_Click

#Region "Grid_Click"
        Private Sub Grid_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Grid.Click
            SetupReportInfo(My.Resources.Grid_Title)

            ' Grid creates a table structure, which is nested in a report, similarly to flow.
            ' It contains columns, headers, footers, dividers and rows. Columns are visual decoration
            ' Headers, footers and dividers are additional special rows used for special content.
            ' Rows contain cells. Cells are normal nested flows so they support the entire flow API.

            ' Introductory text
            Dim textInfo = section.AddText()
            textInfo.Style = normalStyle
            textInfo.Margins.Bottom = 5F
            textInfo.AddContent(My.Resources.Grid_Grid)

            Dim reportGrid = section.AddGrid()
            reportGrid.Background = New Background(New Color(240, 240, 220))
            reportGrid.Borders = New Borders(Pens.Black)
            reportGrid.Margins.Top = 5
            reportGrid.Margins.Bottom = 5

            ' Defining 5 columns in the grid
            reportGrid.AddColumn().Width = New RelativeWidth(20)
            reportGrid.AddColumn().Width = New FixedWidth(100)
            reportGrid.AddColumn().Width = New RelativeWidth(20)
            reportGrid.AddColumn().Width = New RelativeWidth(30)
            reportGrid.AddColumn().Width = New RelativeWidth(30)

            ' Setting the header height and its repetition on next pages
            Dim header = reportGrid.Header
            header.Height = New FixedHeight(35)
            ' With Repeat on, the header is drawn again on every page the grid reaches, not just
            ' the first. The footer works the same way.
            header.Repeat = True

            ' Defining the header cell which spans across the entire column, so no need for
            ' distinguished columns in it (we need only one though it is defined in our grid)
            Dim headerCell = header.AddCell()
            ' A span of 5 covers all five columns defined above. Footer and divider cells use the
            ' same span.
            headerCell.ColSpan = 5
            headerCell.Alignment.Vertical = Alignment.Middle
            headerCell.Borders = New Borders(Pens.Black)
            headerCell.Background = New Background(New Color(220, 240, 240))

            ' Adding the content
            textInfo = headerCell.AddText()
            textInfo.Style = normalStyle
            textInfo.Alignment = TextAlignment.Center
            textInfo.AddContent(My.Resources.Grid_GridHeader)

            ' Setting the footer height and its repetition on next pages
            Dim footer = reportGrid.Footer
            footer.Height = New FixedHeight(35)
            footer.Repeat = True

            ' Defining the footer cell which spans across the entire column, so no need for
            ' distinguished columns in it (we need only one though it is defined in our grid)
            Dim footerCell = footer.AddCell()
            footerCell.ColSpan = 5
            footerCell.Alignment.Vertical = Alignment.Middle
            footerCell.Borders = New Borders(Pens.Black)
            footerCell.Background = New Background(New Color(220, 220, 240))

            ' Adding the content
            textInfo = footerCell.AddText()
            textInfo.Style = normalStyle
            textInfo.Alignment = TextAlignment.Center
            textInfo.AddContent(My.Resources.Grid_GridFooter)

            ' Setting the divider height and indicating that the divider is a break between two other rows
            Dim divider = reportGrid.Divider
            divider.Height = New FixedHeight(20)
            ' Inner marks the divider as the break between two other rows, following the comment
            ' above.
            divider.Inner = True

            ' Defining the divider cell which spans across the entire column, so no need for
            ' distinguished columns in it (we need only one though it is defined in our grid)
            Dim dividerCell = divider.AddCell()
            dividerCell.ColSpan = 5
            dividerCell.Alignment.Vertical = Alignment.Middle
            dividerCell.Borders = New Borders(Pens.Black)
            dividerCell.Background = New Background(Brushes.White)

            ' Adding the content
            textInfo = dividerCell.AddText()
            textInfo.Style = normalStyle
            textInfo.Alignment = TextAlignment.Center
            textInfo.AddContent(My.Resources.Grid_GridDivider)

            ' Simple rows
            Dim row = reportGrid.AddRow()

            ' Creating number of cells
            Dim cell = row.AddCell()

            ' Makes the first cell span over two more rows and puts the descriptive content in the middle
            cell.RowSpan = 2
            cell.Alignment.Vertical = Alignment.Middle
            cell.Borders = New Borders(Pens.Black)
            cell.Paddings.All = 5

            ' Initializes the text with defined style
            textInfo = cell.AddText()
            textInfo.Style = normalStyle

            ' Adds descriptive content
            textInfo.AddContent(My.Resources.Grid_Row)
            textInfo.AddContent("1", redSubscriptStyle)
            textInfo.AddContent(My.Resources.Grid_Cell)
            textInfo.AddContent("1", redSubscriptStyle)
            textInfo.AddContent(My.Resources.Grid_Content)

            cell = row.AddCell()
            ' This cell covers column 2 in rows 1 to 4. Rows 2, 3 and 4 add no cell for that
            ' column.
            cell.RowSpan = 4
            cell.Borders = New Borders(Pens.Black)
            cell.Paddings.All = 5

            ' Initializes the text with defined style
            textInfo = cell.AddText()
            textInfo.Style = normalStyle

            ' Adds descriptive content
            textInfo.AddContent(My.Resources.Grid_Row)
            textInfo.AddContent("1", redSubscriptStyle)
            textInfo.AddContent(My.Resources.Grid_Cell)
            textInfo.AddContent("2", redSubscriptStyle)
            textInfo.AddContent(My.Resources.Grid_Content + " " + My.Resources.Shared_LoremIpsum1 + My.Resources.Shared_LoremIpsum2)

            cell = row.AddCell()

            ' Makes the cell span over two more rows and puts the descriptive content in the middle
            cell.RowSpan = 2
            cell.Alignment.Vertical = Alignment.Middle
            cell.Borders = New Borders(Pens.Black)
            cell.Paddings.All = 5

            ' Initializes the text with defined style
            textInfo = cell.AddText()
            textInfo.Style = normalStyle

            ' Adds descriptive content
            textInfo.AddContent(My.Resources.Grid_Row)
            textInfo.AddContent("1", redSubscriptStyle)
            textInfo.AddContent(My.Resources.Grid_Cell)
            textInfo.AddContent("3", redSubscriptStyle)
            textInfo.AddContent(My.Resources.Grid_Content)

            ' Spanning the cell over two columns
            cell = row.AddCell()
            cell.ColSpan = 2
            cell.Alignment.Vertical = Alignment.Middle
            cell.Borders = New Borders(Pens.Black)
            cell.Paddings.All = 5

            ' Initializes the text with defined style
            textInfo = cell.AddText()
            textInfo.Style = normalStyle

            ' Adds descriptive content
            textInfo.AddContent(My.Resources.Grid_Row)
            textInfo.AddContent("1", redSubscriptStyle)
            textInfo.AddContent(My.Resources.Grid_Cell)
            textInfo.AddContent("4", redSubscriptStyle)
            textInfo.AddContent(My.Resources.Grid_Content)

            ' New row below previous
            Dim row2 = reportGrid.AddRow()
            ' Columns 1 to 3 are still taken by the spanning cells from row 1, so this single cell
            ' spans the remaining columns 4 and 5. In these labels the cell number is the order in
            ' which cells are added to the row, not the column index.
            cell = row2.AddCell()
            cell.ColSpan = 2
            cell.Borders = New Borders(Pens.Black)
            cell.Paddings.All = 5

            ' Initializes the text with defined style
            textInfo = cell.AddText()
            textInfo.Style = normalStyle

            ' Adds descriptive content
            textInfo.AddContent(My.Resources.Grid_Row)
            textInfo.AddContent("2", redSubscriptStyle)
            textInfo.AddContent(My.Resources.Grid_Cell)
            textInfo.AddContent("1", redSubscriptStyle)

            ' Adds more content
            textInfo.AddContent(My.Resources.Grid_Content + " " + My.Resources.Shared_LoremIpsum1)

            Dim row3 = reportGrid.AddRow()
            ' In row 3, column 2 is still covered by row 1's second cell. This row fills column 1,
            ' then columns 3 and 4 with the span, then column 5.
            cell = row3.AddCell()
            cell.Borders = New Borders(Pens.Black)
            cell.Paddings.All = 5

            ' Initializes the text with defined style
            textInfo = cell.AddText()
            textInfo.Style = normalStyle

            ' Adds descriptive content
            textInfo.AddContent(My.Resources.Grid_Row)
            textInfo.AddContent("3", redSubscriptStyle)
            textInfo.AddContent(My.Resources.Grid_Cell)
            textInfo.AddContent("1", redSubscriptStyle)
            textInfo.AddContent(My.Resources.Grid_Content)

            ' Spanning the cell over two columns
            cell = row3.AddCell()
            cell.ColSpan = 2
            cell.Borders = New Borders(Pens.Black)
            cell.Background = New Background(New Color(220, 240, 240))
            cell.Paddings.All = 5

            ' Initializes the text with defined style
            textInfo = cell.AddText()
            textInfo.Style = normalStyle

            ' Adds descriptive content
            textInfo.AddContent(My.Resources.Grid_Row)
            textInfo.AddContent("3", redSubscriptStyle)
            textInfo.AddContent(My.Resources.Grid_Cell)
            textInfo.AddContent("2", redSubscriptStyle)
            textInfo.AddContent(My.Resources.Grid_Content)

            ' Adding image in cell
            ' The cell becomes a nested flow and therefore supports the all IFlow APIs
            Dim cellImage As IImage = cell.AddImage(New Image(Application.StartupPath.TrimEnd(_binSuffix) + "Resources\image.jpg"))
            ' A width of 100% fills the cell across, and KeepRatio lets the height follow from
            ' that width.
            cellImage.Width = New RelativeWidth(100)

            ' Set option to keep the image ratio
            cellImage.KeepRatio = True

            cell = row3.AddCell()
            ' This cell covers column 5 in rows 3 and 4. Row 4's three cells then fill columns 1,
            ' 3 and 4.
            cell.RowSpan = 2
            cell.Alignment.Vertical = Alignment.Middle
            cell.Borders = New Borders(Pens.Black)
            cell.Paddings.All = 5

            ' Initializes the text with defined style
            textInfo = cell.AddText()
            textInfo.Style = normalStyle

            ' Adds descriptive content
            textInfo.AddContent(My.Resources.Grid_Row)
            textInfo.AddContent("3", redSubscriptStyle)
            textInfo.AddContent(My.Resources.Grid_Cell)
            textInfo.AddContent("3", redSubscriptStyle)
            textInfo.AddContent(My.Resources.Grid_Content)

            Dim row4 = reportGrid.AddRow()
            cell = row4.AddCell()
            cell.Borders = New Borders(Pens.Black)
            cell.Paddings.All = 5

            ' Initializes the text with defined style
            textInfo = cell.AddText()
            textInfo.Style = normalStyle

            ' Adds descriptive content
            textInfo.AddContent(My.Resources.Grid_Row)
            textInfo.AddContent("4", redSubscriptStyle)
            textInfo.AddContent(My.Resources.Grid_Cell)
            textInfo.AddContent("1", redSubscriptStyle)
            textInfo.AddContent(My.Resources.Grid_Content)

            cell = row4.AddCell()
            cell.Alignment.Vertical = Alignment.Bottom
            cell.Borders = New Borders(Pens.Black)
            cell.Paddings.All = 5

            ' Initializes the text with defined style
            textInfo = cell.AddText()
            textInfo.Style = normalStyle

            ' Adds descriptive content
            textInfo.AddContent(My.Resources.Grid_Row)
            textInfo.AddContent("4", redSubscriptStyle)
            textInfo.AddContent(My.Resources.Grid_Cell)
            textInfo.AddContent("2", redSubscriptStyle)
            textInfo.AddContent(My.Resources.Grid_Content)

            cell = row4.AddCell()
            cell.Alignment.Vertical = Alignment.Bottom
            cell.Borders = New Borders(Pens.Black)
            cell.Paddings.All = 5

            ' Initializes the text with defined style
            textInfo = cell.AddText()
            textInfo.Style = normalStyle

            ' Adds descriptive content
            textInfo.AddContent(My.Resources.Grid_Row)
            textInfo.AddContent("4", redSubscriptStyle)
            textInfo.AddContent(My.Resources.Grid_Cell)
            textInfo.AddContent("3", redSubscriptStyle)
            textInfo.AddContent(My.Resources.Grid_Content)

            ' A new Random is created on every click, so each run can produce different extra-line
            ' counts.
            Dim randomGenerator = New Random()
            ' Rows 5 to 14 each hold one cell plus one cell spanning four columns, which makes
            ' five. The varying heights can push the grid onto more pages, where the repeated
            ' header and footer appear.
            For i As Integer = 5 To 14
                Dim rowi = reportGrid.AddRow()
                cell = rowi.AddCell()
                cell.Borders = New Borders(Pens.Black)
                cell.Alignment.Vertical = Alignment.Middle
                cell.Paddings.All = 5

                ' Initializes the text with defined style
                textInfo = cell.AddText()
                textInfo.Style = normalStyle

                ' Adds descriptive content
                textInfo.AddContent(My.Resources.Grid_Row)
                textInfo.AddContent(i.ToString(), redSubscriptStyle)
                textInfo.AddContent(My.Resources.Grid_Cell)
                textInfo.AddContent("1", redSubscriptStyle)

                textInfo.AddContent(My.Resources.Grid_Content)

                ' Spanning the cell over four columns
                Dim textCell = rowi.AddCell()
                textCell.ColSpan = 4
                textCell.Borders = New Borders(Pens.Black)
                textCell.Alignment.Vertical = Alignment.Middle
                textCell.Paddings.All = 5

                ' Initializes the text with defined style
                textInfo = textCell.AddText()
                textInfo.Style = normalStyle
                textInfo.Margins.Bottom = 5

                ' Adds descriptive content
                textInfo.AddContent(My.Resources.Grid_Row)
                textInfo.AddContent(i.ToString(), redSubscriptStyle)
                textInfo.AddContent(My.Resources.Grid_Cell)
                textInfo.AddContent("2", redSubscriptStyle)
                textInfo.AddContent(My.Resources.Grid_Content + " " + My.Resources.Shared_LoremIpsum1 + My.Resources.Shared_LoremIpsum2)

                ' Next(5) returns 0 to 4, so each row gets between zero and four extra lines, and
                ' row heights change from run to run. When the count is 0 the inner loop does not
                ' run.
                Dim count = randomGenerator.Next(5)
                For j As Integer = 1 To count
                    textInfo.AddLineBreak()
                    textInfo.AddContent(My.Resources.Shared_ExtraTextLine)
                    textInfo.AddContent(j.ToString(), redSubscriptStyle)
                Next
            Next

            ' Publish the document and open it
            PublishReport()
            OpenReport()
        End Sub
#End Region ' Grid_Click

#Region "Grouping_Click"
        Private Sub Grouping_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Grouping.Click
            SetupReportInfo(My.Resources.Grouping_Title)

            ' Grouping allows user to group multiple visual elements together
            ' Grouping still doesn't simulate a full-fledged dataset, but just visually
            ' groups multiple elements and sets their layout

            ' Introductory text
            Dim textInfo = section.AddText()
            textInfo.Style = normalStyle
            textInfo.Margins.Bottom = 5F
            textInfo.AddContent(My.Resources.Grouping_Vertical)

            ' This group keeps the default layout, so its two texts come one after the other. Only
            ' group2 sets Layout.
            Dim group = section.AddGroup()
            group.Borders = New Borders(Pens.Black)
            group.Margins.Vertical = 5
            group.Paddings.All = 5
            group.Background = New Background(New Color(240, 240, 220))

            Dim LeftText = group.AddText()
            LeftText.Width = New FixedWidth(200)
            LeftText.Style = normalStyle
            LeftText.Alignment.Horizontal = Alignment.Justify
            LeftText.Margins.All = 10

            ' Red number of full stop at the beggining of the paragraph
            LeftText.AddContent("1. ", redStyle)
            LeftText.AddContent(My.Resources.Shared_LoremIpsum1 + My.Resources.Shared_LoremIpsum2)

            Dim rightText = group.AddText()
            rightText.Width = New FixedWidth(200)
            rightText.Style = normalStyle
            rightText.Alignment.Horizontal = Alignment.Justify
            rightText.Margins.All = 10

            ' Red number of full stop at the beggining of the paragraph
            rightText.AddContent("2. ", redStyle)
            rightText.AddContent(My.Resources.Shared_LoremIpsum1 + My.Resources.Shared_LoremIpsum2)

            ' Horizontal layout
            Dim hTextInfo = section.AddText()
            hTextInfo.Style = normalStyle
            hTextInfo.Margins.Top = 15
            hTextInfo.Margins.Bottom = 5
            hTextInfo.AddContent(My.Resources.Grouping_Horizontal)

            Dim group2 = section.AddGroup()
            ' This is fully qualified with Global because, inside the namespace
            ' DocumentExporterGallery.Infragistics..., a bare "Infragistics" resolves to that
            ' nested namespace. The form also has its own Layout member.
            group2.Layout = Global.Infragistics.Documents.Reports.Report.Layout.Horizontal
            group2.Borders = New Borders(Pens.Black)
            group2.Margins.Vertical = 5
            group2.Paddings.All = 5
            group2.Background = New Background(New Color(240, 240, 220))

            ' Each text is a fixed 200 wide, so with the horizontal layout the two paragraphs sit
            ' side by side rather than stacked as in the first group.
            Dim hLeftText = group2.AddText()
            hLeftText.Width = New FixedWidth(200)
            hLeftText.Style = normalStyle
            hLeftText.Alignment.Horizontal = Alignment.Justify
            hLeftText.Margins.All = 10

            ' Red number of full stop at the beggining of the paragraph
            hLeftText.AddContent("1. ", redStyle)
            hLeftText.AddContent(My.Resources.Shared_LoremIpsum1 + My.Resources.Shared_LoremIpsum2)

            Dim hRightText = group2.AddText()
            hRightText.Width = New FixedWidth(200)
            hRightText.Style = normalStyle
            hRightText.Alignment.Horizontal = Alignment.Justify
            hRightText.Margins.All = 5

            ' Red number of full stop at the beggining of the paragraph
            hRightText.AddContent("2. ", redStyle)
            hRightText.AddContent(My.Resources.Shared_LoremIpsum1 + My.Resources.Shared_LoremIpsum2)

            ' Publish the document and open it
            PublishReport()
            OpenReport()
        End Sub
#End Region ' Grouping_Click

#Region "Hyperlinks_Click"
        Private Sub Hyperlinks_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Hyperlinks.Click
            SetupReportInfo(My.Resources.Hyperlinks_Title)

            ' Hyperlinks provide capability to link to targets directly inside the file, on
            ' different location or to web resources

            ' Introductory text
            Dim textInfo = section.AddText()
            textInfo.Style = normalStyle
            textInfo.Margins.Bottom = 5F
            textInfo.AddContent(My.Resources.Hyperlinks_Hyperlinks)

            ' First link has target defined and a hyperlink to the target defined in
            ' the second link
            Dim link1 = section.AddText()
            link1.Style = blueStyle
            link1.Margins.Top = 5

            ' Hyperlink target defined
            link1.AddTarget("Link1")
            ' The link refers to its target by name, "#" plus the AddTarget name. Here it points
            ' forward to "Link2", which is added only further down, so the names must match
            ' exactly.
            link1.AddContent(My.Resources.Hyperlinks_NextLink, New Hyperlink("#Link2"))

            ' Second link
            Dim link2 = section.AddText()
            link2.Style = blueStyle
            link2.Margins.Top = 5

            ' Hyperlink target defined
            link2.AddTarget("Link2")
            ' This points back to the target added with link1, so the two links jump to each
            ' other.
            link2.AddContent(My.Resources.Hyperlinks_PreviousLink, New Hyperlink("#Link1"))

            ' Link to web resource
            Dim link3 = section.AddText()
            link3.Style = blueStyle
            link3.Margins.Top = 5
            link3.AddContent(My.Resources.Hyperlinks_WebsiteLink, New Hyperlink(My.Resources.Hyperlinks_WebsiteLinkURL))

            ' Publish the document and open it
            PublishReport()
            OpenReport()
        End Sub
#End Region ' Hyperlinks_Click

#Region "Images_Click"

        Private Sub Images_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Images.Click
            SetupReportInfo(My.Resources.Images_Title)

            ' Images are displayed as standard visual elements. They can take up some width and height
            ' from originally estimated resolution, which represent stored quantity of pixels in case
            ' of raster image or the desired graphic element (vector-graphics)

            ' Introductory text
            Dim textInfo = section.AddText()
            textInfo.Style = normalStyle
            textInfo.Margins.Bottom = 5F
            textInfo.AddContent(My.Resources.Shared_Image)

            ' Displaying the original file
            section.AddImage(New Image(Application.StartupPath.TrimEnd(_binSuffix) + "Resources\image.jpg"))

            ' Creating image and setting some of its preferences
            Dim reportImage = New Image(Application.StartupPath.TrimEnd(_binSuffix) + "Resources\image.jpg")

            ' Setting the converter for images - used mostly for converting monochromatically
            ' linear images to colored raster images
            reportImage.Preferences.Converter = ImageConverters.RGB

            ' Preferrably raster images can be compressed varyingly. Different compressor can
            ' give different results. Choose the one which works for you best. PNG is more precised
            ' and gives lossless picture, JPEG is lossy - meaning, there are artifacts presented
            ' on the final image, but at higher compression rates
            reportImage.Preferences.Compressor = ImageCompressors.JPEG

            ' Visually displaying the image
            Dim outputImage = section.AddImage(reportImage)

            ' Setting some of its visual properties
            outputImage.Width = New FixedWidth(200)
            outputImage.Margins.Top = 25

            ' Publish the document and open it
            PublishReport()
            OpenReport()
        End Sub

#End Region ' Images_Click

#End Region ' Protected

    End Class
End Namespace
