' Builds and displays a sample report of three sections: a table of contents, a content section
' dressed with page furniture, and an index. Sections_Click does all the work in one pass,
' starting with SetupReportInfo, and it reads the report and the shared styles (normalStyle,
' redStyle, blueLargeStyle, blackLargeStyle) defined elsewhere in the partial Main class. The TOC
' and index sections hold no entries of their own. Their content comes from the headings and
' targets placed in the middle section, so those elements must keep their heading levels and
' target names for both lists to fill in. The report is published and opened only after every
' section has been added.
Imports Infragistics.Documents.Reports.Graphics
Imports Infragistics.Documents.Reports.Report
Imports Graphics = Infragistics.Documents.Reports.Graphics

Namespace DocumentExporterGallery.Infragistics.Guidance.Documents
Partial Public Class Main
    Inherits Form

    ''' <summary>
    ''' Sections are added in reading order: TOC, then content, then index. Moving a section with
    ''' AddSection changes where it appears in the output.
    ''' </summary>
    Private Sub Sections_Click(sender As Object, e As EventArgs) Handles Sections.Click

        ' This runs before any section is added, so the report is set up with the section title
        ' before content is built on it.
        Call SetupReportInfo(My.Resources.Sections_Title)

        ' Three bookmark levels are registered, one for each heading depth used below (H1, H2,
        ' H3). A deeper heading would need another level here.
        report.Bookmarks.AddLevel(True)
        report.Bookmarks.AddLevel(False)
        report.Bookmarks.AddLevel(True)

        ' TOC

        Dim tocSection = report.AddSection()
        ' All three sections use Letter size with 35-point margins on every side. Changing one
        ' without the others makes the page layout uneven between sections.
        tocSection.PageSize = PageSizes.Letter
        tocSection.PageMargins.All = 35

        Dim tocTitle = tocSection.AddText()
        tocTitle.Style = blueLargeStyle
        tocTitle.Margins.Top = 10
        tocTitle.Margins.Bottom = 15
        tocTitle.AddContent(My.Resources.Sections_TableOfContents)

        ' The TOC is placed directly after its title in the first section, so it appears on the
        ' opening page(s) before any content.
        Dim toc = tocSection.AddTOC()

        ' TOC levels are matched by the order they are added. This first level serves the H1
        ' headings ("1", "2", and the index-targets title) and is the only one with a dot leader.
        Dim tocLevel1 = toc.AddLevel()
        tocLevel1.Indents.Right = 20
        tocLevel1.Indents.Bottom = 5
        tocLevel1.Style = normalStyle
        tocLevel1.Leader = LeaderFormat.Dots

        ' The second level's left indent of 20 matches the 20-point left margin given to the H2
        ' headings and their paragraphs, so the TOC mirrors the body's nesting.
        Dim tocLevel2 = toc.AddLevel()
        tocLevel2.Indents.Left = 20
        tocLevel2.Indents.Right = 40
        tocLevel2.Indents.Bottom = 5
        tocLevel2.Style = normalStyle
        tocLevel2.Leader = LeaderFormat.None

        ' The third level serves the H3 headings (1.2.1, 1.2.2). Its left indent of 40 and
        ' redStyle set it apart, and each level's right indent grows by 20 (20, 40, 60).
        Dim tocLevel3 = toc.AddLevel()
        tocLevel3.Indents.Left = 40
        tocLevel3.Indents.Right = 60
        tocLevel3.Indents.Bottom = 5
        tocLevel3.Style = redStyle
        tocLevel3.Leader = LeaderFormat.None

        ' Miscellaneous

        Dim miscellaneousSection = report.AddSection()
        miscellaneousSection.PageSize = PageSizes.Letter
        miscellaneousSection.PageMargins.All = 35
        ' A 5-point black page border plus 5-point page paddings keep content from touching the
        ' border inside the 35-point margins.
        miscellaneousSection.PageBorders = New Borders(Pens.Black, 5)
        miscellaneousSection.PagePaddings = New Paddings(5)
        ' A new PageNumbering object is created before its properties are set. The template comes
        ' from resources, and the number is drawn in a 12-point black font.
        miscellaneousSection.PageNumbering = New Section.PageNumbering()
        miscellaneousSection.PageNumbering.Style = New Text.Style(New Graphics.Font(My.Resources.Shared_FontName, 12), Brushes.Black)
        miscellaneousSection.PageNumbering.Template = My.Resources.Sections_PagingTemplate
        ' Continue is true and SkipFirst is false, so numbering goes on from the TOC section's
        ' pages and also shows on this section's first page.
        miscellaneousSection.PageNumbering.Continue = True
        miscellaneousSection.PageNumbering.SkipFirst = False
        ' The number is right-aligned and then shifted 10 points left by the negative OffsetX,
        ' which pulls it in from the right edge.
        miscellaneousSection.PageNumbering.Alignment = PageNumberAlignment.Right
        miscellaneousSection.PageNumbering.OffsetX = -10

        ' The header and footer are each 50 points high and have Repeat set, so they are drawn on
        ' every page this section produces, not just the first.
        Dim miscellaneousHeader = miscellaneousSection.AddHeader()
        miscellaneousHeader.Height = 50
        miscellaneousHeader.Repeat = True

        ' The header text is placed at fixed coordinates (10, 20) with a fixed width of 100, so
        ' long resource text wraps inside that width instead of spanning the header.
        Dim miscellaneousHeaderText = miscellaneousHeader.AddText(10, 20)
        miscellaneousHeaderText.Width = New FixedWidth(100)
        miscellaneousHeaderText.Style = blueLargeStyle
        miscellaneousHeaderText.AddContent(My.Resources.Sections_Header)

        ' The image path is built from Application.StartupPath after TrimEnd removes any trailing
        ' characters found in _binSuffix, then "Resources\image.jpg" is appended. The image sits
        ' at x=450 and is limited to 65 points wide.
        miscellaneousHeader.AddImage(New Graphics.Image(Application.StartupPath.TrimEnd(_binSuffix) & "Resources\image.jpg"), 450, 10).Width = New FixedWidth(65)

        Dim miscellaneousFooter = miscellaneousSection.AddFooter()
        miscellaneousFooter.Height = 50
        miscellaneousFooter.Repeat = True

        Dim miscellaneousFooterText = miscellaneousFooter.AddText(10, 15)
        miscellaneousFooterText.Width = New FixedWidth(100)
        miscellaneousFooterText.Style = blueLargeStyle
        miscellaneousFooterText.AddContent(My.Resources.Sections_Footer)

        ' Stationery repeats on every page of the section. Its text is positioned absolutely with
        ' a third numeric argument (-15), the same form the stand-alone page title uses below.
        Dim miscellaneousStationery = miscellaneousSection.AddStationery()
        miscellaneousStationery.Repeat = True
        Dim miscellaneousStationeryText = miscellaneousStationery.AddText(250, 45, -15)
        miscellaneousStationeryText.Width = New FixedWidth(100)
        miscellaneousStationeryText.Style = blueLargeStyle
        miscellaneousStationeryText.AddContent(My.Resources.Sections_Stationery)

        ' Unlike stationery, this decoration is restricted by AddRange(2, 3) to a range of pages,
        ' with MasterRange.All. Rear is false, so it is not set behind the flowing content.
        Dim miscellaneousDecoration = miscellaneousSection.AddDecoration()
        miscellaneousDecoration.Rear = False
        miscellaneousDecoration.MasterRange = MasterRange.All
        miscellaneousDecoration.AddRange(2, 3)

        Dim miscellaneousDecorationText = miscellaneousDecoration.AddText(300, 250)
        ' The decoration box uses a RelativeWidth of 20 rather than the FixedWidth used by the
        ' header, footer and stationery text, so its width follows the available space.
        miscellaneousDecorationText.Width = New RelativeWidth(20)
        miscellaneousDecorationText.Borders = New Borders(New Pen(Colors.Black, 1, DashStyle.Dash), 10)
        miscellaneousDecorationText.Paddings = New Paddings(5)
        ' Gradient stops run from position 0 to 1: blue at 0, wheat at 0.3, snow at 0.5, red at
        ' 0.7, yellow at 1. The brush below draws this blend at a 35-degree angle behind the box.
        Dim miscellaneousDecorationColorBlend = New ColorBlend()
        miscellaneousDecorationColorBlend.Add(Colors.Blue, 0)
        miscellaneousDecorationColorBlend.Add(Colors.Wheat, 0.3F)
        miscellaneousDecorationColorBlend.Add(Colors.Snow, 0.5F)
        miscellaneousDecorationColorBlend.Add(Colors.Red, 0.7F)
        miscellaneousDecorationColorBlend.Add(Colors.Yellow, 1)
        miscellaneousDecorationText.Background = New Background(New Graphics.LinearGradientBrush(miscellaneousDecorationColorBlend, 35))
        miscellaneousDecorationText.Style = normalStyle
        ' The caption is followed by AddPageNumber, so each decorated page shows its own number
        ' inside the box, then a line break and filler text.
        miscellaneousDecorationText.AddContent(My.Resources.Sections_Decoration & My.Resources.Sections_Page)
        miscellaneousDecorationText.AddPageNumber()
        miscellaneousDecorationText.AddLineBreak()
        miscellaneousDecorationText.AddContent(My.Resources.Shared_LoremIpsum1)

        ' Text

        Dim textGroup = miscellaneousSection.AddGroup()
        ' All body content goes into one group, so a single dash-dot-dot border, 5-point padding
        ' and a pale blue-white background (250, 250, 255) surround the whole flow as it breaks
        ' across pages.
        textGroup.Borders = New Borders(New Pen(Colors.Black, 1, DashStyle.DashDotDot), 5)
        textGroup.Paddings.All = 5
        textGroup.Background = New Background(New Graphics.SolidColorBrush(New Graphics.Color(250, 250, 255)))

        Dim textParagraph1 = textGroup.AddText()
        textParagraph1.Style = normalStyle
        textParagraph1.Margins.Vertical = 20
        textParagraph1.AddContent(My.Resources.Sections_StyledText1)
        ' Three runs are appended to one paragraph. Only the middle run passes redStyle,
        ' overriding the paragraph's normalStyle for that run alone.
        textParagraph1.AddContent(My.Resources.Sections_StyledText2, redStyle)
        textParagraph1.AddContent(My.Resources.Sections_StyledText3)

        ' Each heading sets Heading to H1, H2 or H3, which feeds the TOC and the bookmark levels.
        ' The red suffix ("1", "1.1", "1.2.1", ...) is literal text, not generated numbering, so
        ' renumbering means editing these strings.
        Dim text1 = textGroup.AddText()
        text1.Heading = TextHeading.H1
        text1.Style = blackLargeStyle
        text1.Margins.Vertical = 5
        text1.AddContent(My.Resources.Sections_Heading)
        text1.AddContent("1", redStyle)

        Dim paragraph1 = textGroup.AddText()
        paragraph1.Style = normalStyle
        paragraph1.Alignment.Horizontal = Alignment.Justify
        paragraph1.Margins.Vertical = 10
        paragraph1.AddContent(My.Resources.Shared_LoremIpsum1 & My.Resources.Shared_LoremIpsum2)

        Dim paragraph2 = textGroup.AddText()
        paragraph2.Style = normalStyle
        paragraph2.Alignment.Horizontal = Alignment.Justify
        paragraph2.Margins.Vertical = 10
        paragraph2.AddContent(My.Resources.Shared_LoremIpsum1 & My.Resources.Shared_LoremIpsum2)

        Dim paragraph3 = textGroup.AddText()
        paragraph3.Style = normalStyle
        paragraph3.Alignment.Horizontal = Alignment.Justify
        paragraph3.Margins.Vertical = 10
        paragraph3.AddContent(My.Resources.Shared_LoremIpsum1 & My.Resources.Shared_LoremIpsum2)

        ' Sub-headings and their paragraphs get Margins.Left of 20 for H2 and 40 for H3. This
        ' indentation is set on each element; it does not come from the heading level.
        Dim text11 = textGroup.AddText()
        text11.Heading = TextHeading.H2
        text11.Style = blackLargeStyle
        text11.Margins.Vertical = 5
        text11.Margins.Left = 20
        text11.AddContent(My.Resources.Sections_Heading)
        text11.AddContent("1.1", redStyle)

        Dim paragraph11 = textGroup.AddText()
        paragraph11.Style = normalStyle
        paragraph11.Alignment.Horizontal = Alignment.Justify
        paragraph11.Margins.Left = 20
        paragraph11.Margins.Vertical = 10
        paragraph11.AddContent(My.Resources.Shared_LoremIpsum1 & My.Resources.Shared_LoremIpsum2)

        Dim paragraph12 = textGroup.AddText()
        paragraph12.Style = normalStyle
        paragraph12.Alignment.Horizontal = Alignment.Justify
        paragraph12.Margins.Left = 20
        paragraph12.Margins.Vertical = 10
        paragraph12.AddContent(My.Resources.Shared_LoremIpsum1 & My.Resources.Shared_LoremIpsum2)

        Dim paragraph13 = textGroup.AddText()
        paragraph13.Style = normalStyle
        paragraph13.Alignment.Horizontal = Alignment.Justify
        paragraph13.Margins.Left = 20
        paragraph13.Margins.Vertical = 10
        paragraph13.AddContent(My.Resources.Shared_LoremIpsum1 & My.Resources.Shared_LoremIpsum2)

        ' The "1.2" block follows the same pattern as "1.1": an H2 heading at indent 20, then
        ' three justified filler paragraphs with 10-point vertical margins.
        Dim text12 = textGroup.AddText()
        text12.Heading = TextHeading.H2
        text12.Style = blackLargeStyle
        text12.Margins.Vertical = 5
        text12.Margins.Left = 20
        text12.AddContent(My.Resources.Sections_Heading)
        text12.AddContent("1.2", redStyle)

        Dim paragraph121 = textGroup.AddText()
        paragraph121.Style = normalStyle
        paragraph121.Alignment.Horizontal = Alignment.Justify
        paragraph121.Margins.Left = 20
        paragraph121.Margins.Vertical = 10
        paragraph121.AddContent(My.Resources.Shared_LoremIpsum1 & My.Resources.Shared_LoremIpsum2)

        Dim paragraph122 = textGroup.AddText()
        paragraph122.Style = normalStyle
        paragraph122.Alignment.Horizontal = Alignment.Justify
        paragraph122.Margins.Left = 20
        paragraph122.Margins.Vertical = 10
        paragraph122.AddContent(My.Resources.Shared_LoremIpsum1 & My.Resources.Shared_LoremIpsum2)

        Dim paragraph123 = textGroup.AddText()
        paragraph123.Style = normalStyle
        paragraph123.Alignment.Horizontal = Alignment.Justify
        paragraph123.Margins.Left = 20
        paragraph123.Margins.Vertical = 10
        paragraph123.AddContent(My.Resources.Shared_LoremIpsum1 & My.Resources.Shared_LoremIpsum2)

        ' The H3 heading "1.2.1" is nested under "1.2" only through order and the 40-point indent.
        ' The TOC's third level also has a left indent of 40.
        Dim text121 = textGroup.AddText()
        text121.Heading = TextHeading.H3
        text121.Style = blackLargeStyle
        text121.Margins.Vertical = 5
        text121.Margins.Left = 40
        text121.AddContent(My.Resources.Sections_Heading)
        text121.AddContent("1.2.1", redStyle)

        Dim paragraph1211 = textGroup.AddText()
        paragraph1211.Style = normalStyle
        paragraph1211.Alignment.Horizontal = Alignment.Justify
        paragraph1211.Margins.Left = 40
        paragraph1211.Margins.Vertical = 10
        paragraph1211.AddContent(My.Resources.Shared_LoremIpsum1 & My.Resources.Shared_LoremIpsum2)

        Dim paragraph1212 = textGroup.AddText()
        paragraph1212.Style = normalStyle
        paragraph1212.Alignment.Horizontal = Alignment.Justify
        paragraph1212.Margins.Left = 40
        paragraph1212.Margins.Vertical = 10
        paragraph1212.AddContent(My.Resources.Shared_LoremIpsum1 & My.Resources.Shared_LoremIpsum2)

        Dim paragraph1213 = textGroup.AddText()
        paragraph1213.Style = normalStyle
        paragraph1213.Alignment.Horizontal = Alignment.Justify
        paragraph1213.Margins.Left = 40
        paragraph1213.Margins.Vertical = 10
        paragraph1213.AddContent(My.Resources.Shared_LoremIpsum1 & My.Resources.Shared_LoremIpsum2)

        Dim text122 = textGroup.AddText()
        text122.Heading = TextHeading.H3
        text122.Style = blackLargeStyle
        text122.Margins.Vertical = 5
        text122.Margins.Left = 40
        text122.AddContent(My.Resources.Sections_Heading)
        text122.AddContent("1.2.2", redStyle)

        Dim paragraph1221 = textGroup.AddText()
        paragraph1221.Style = normalStyle
        paragraph1221.Alignment.Horizontal = Alignment.Justify
        paragraph1221.Margins.Left = 40
        paragraph1221.Margins.Vertical = 10
        paragraph1221.AddContent(My.Resources.Shared_LoremIpsum1 & My.Resources.Shared_LoremIpsum2)

        Dim paragraph1222 = textGroup.AddText()
        paragraph1222.Style = normalStyle
        paragraph1222.Alignment.Horizontal = Alignment.Justify
        paragraph1222.Margins.Left = 40
        paragraph1222.Margins.Vertical = 10
        paragraph1222.AddContent(My.Resources.Shared_LoremIpsum1 & My.Resources.Shared_LoremIpsum2)

        Dim paragraph1223 = textGroup.AddText()
        paragraph1223.Style = normalStyle
        paragraph1223.Alignment.Horizontal = Alignment.Justify
        paragraph1223.Margins.Left = 40
        paragraph1223.Margins.Vertical = 10
        paragraph1223.AddContent(My.Resources.Shared_LoremIpsum1 & My.Resources.Shared_LoremIpsum2)

        ' The second H1 chapter repeats the first chapter's structure: paragraphs with no left
        ' margin, then H2 blocks "2.1" and "2.2" at indent 20.
        Dim text2 = textGroup.AddText()
        text2.Heading = TextHeading.H1
        text2.Style = blackLargeStyle
        text2.Margins.Vertical = 5
        text2.AddContent(My.Resources.Sections_Heading)
        text2.AddContent("2", redStyle)

        Dim paragraph21 = textGroup.AddText()
        paragraph21.Style = normalStyle
        paragraph21.Alignment.Horizontal = Alignment.Justify
        paragraph21.Margins.Vertical = 10
        paragraph21.AddContent(My.Resources.Shared_LoremIpsum1 & My.Resources.Shared_LoremIpsum2)

        Dim paragraph22 = textGroup.AddText()
        paragraph22.Style = normalStyle
        paragraph22.Alignment.Horizontal = Alignment.Justify
        paragraph22.Margins.Vertical = 10
        paragraph22.AddContent(My.Resources.Shared_LoremIpsum1 & My.Resources.Shared_LoremIpsum2)

        Dim paragraph23 = textGroup.AddText()
        paragraph23.Style = normalStyle
        paragraph23.Alignment.Horizontal = Alignment.Justify
        paragraph23.Margins.Vertical = 10
        paragraph23.AddContent(My.Resources.Shared_LoremIpsum1 & My.Resources.Shared_LoremIpsum2)

        Dim text21 = textGroup.AddText()
        text21.Heading = TextHeading.H2
        text21.Style = blackLargeStyle
        text21.Margins.Vertical = 5
        text21.Margins.Left = 20
        text21.AddContent(My.Resources.Sections_Heading)
        text21.AddContent("2.1", redStyle)

        Dim paragraph211 = textGroup.AddText()
        paragraph211.Style = normalStyle
        paragraph211.Alignment.Horizontal = Alignment.Justify
        paragraph211.Margins.Left = 20
        paragraph211.Margins.Vertical = 10
        paragraph211.AddContent(My.Resources.Shared_LoremIpsum1 & My.Resources.Shared_LoremIpsum2)

        Dim paragraph212 = textGroup.AddText()
        paragraph212.Style = normalStyle
        paragraph212.Alignment.Horizontal = Alignment.Justify
        paragraph212.Margins.Left = 20
        paragraph212.Margins.Vertical = 10
        paragraph212.AddContent(My.Resources.Shared_LoremIpsum1 & My.Resources.Shared_LoremIpsum2)

        Dim paragraph213 = textGroup.AddText()
        paragraph213.Style = normalStyle
        paragraph213.Alignment.Horizontal = Alignment.Justify
        paragraph213.Margins.Left = 20
        paragraph213.Margins.Vertical = 10
        paragraph213.AddContent(My.Resources.Shared_LoremIpsum1 & My.Resources.Shared_LoremIpsum2)

        Dim text22 = textGroup.AddText()
        text22.Heading = TextHeading.H2
        text22.Style = blackLargeStyle
        text22.Margins.Vertical = 5
        text22.Margins.Left = 20
        text22.AddContent(My.Resources.Sections_Heading)
        text22.AddContent("2.2", redStyle)

        Dim paragraph221 = textGroup.AddText()
        paragraph221.Style = normalStyle
        paragraph221.Alignment.Horizontal = Alignment.Justify
        paragraph221.Margins.Left = 20
        paragraph221.Margins.Vertical = 10
        paragraph221.AddContent(My.Resources.Shared_LoremIpsum1 & My.Resources.Shared_LoremIpsum2)

        Dim paragraph222 = textGroup.AddText()
        paragraph222.Style = normalStyle
        paragraph222.Alignment.Horizontal = Alignment.Justify
        paragraph222.Margins.Left = 20
        paragraph222.Margins.Vertical = 10
        paragraph222.AddContent(My.Resources.Shared_LoremIpsum1 & My.Resources.Shared_LoremIpsum2)

        Dim paragraph223 = textGroup.AddText()
        paragraph223.Style = normalStyle
        paragraph223.Alignment.Horizontal = Alignment.Justify
        paragraph223.Margins.Left = 20
        paragraph223.Margins.Vertical = 10
        paragraph223.AddContent(My.Resources.Shared_LoremIpsum1 & My.Resources.Shared_LoremIpsum2)

        ' This title is an H1 too, so it appears in the TOC beside the numbered chapters even
        ' though it has no red number.
        Dim textIndexTargetsTitle = textGroup.AddText()
        textIndexTargetsTitle.Style = blackLargeStyle
        textIndexTargetsTitle.Heading = TextHeading.H1
        textIndexTargetsTitle.Margins.Bottom = 5
        textIndexTargetsTitle.AddContent(My.Resources.Sections_IndexTargets)
        Dim miscellaneousParagraph311 = textGroup.AddText()
        miscellaneousParagraph311.Style = normalStyle
        miscellaneousParagraph311.Margins.Bottom = 5
        ' AddTarget names an anchor ("Target1") and gives the entry text the index shows for it.
        ' The visible paragraph content is added separately, so the two texts can differ.
        miscellaneousParagraph311.AddTarget("Target1", My.Resources.Sections_Target & " 1...")
        miscellaneousParagraph311.AddContent(My.Resources.Sections_Target & " 1")
        Dim miscellaneousParagraph312 = textGroup.AddText()
        miscellaneousParagraph312.Style = normalStyle
        miscellaneousParagraph312.Margins.Bottom = 5
        miscellaneousParagraph312.AddTarget("Target2", My.Resources.Sections_Target & " 2...")
        miscellaneousParagraph312.AddContent(My.Resources.Sections_Target & " 2")
        Dim miscellaneousParagraph313 = textGroup.AddText()
        miscellaneousParagraph313.Style = normalStyle
        miscellaneousParagraph313.Margins.Bottom = 5
        ' Only this entry text holds a colon between two parts ("...2...:...2.1..."). This matches
        ' the two index levels set up in the index section, where the second level is styled red.
        miscellaneousParagraph313.AddTarget("Target2.1", My.Resources.Sections_Target & " 2...:" & My.Resources.Sections_Target & " 2.1...")
        miscellaneousParagraph313.AddContent(My.Resources.Sections_Target & " 2.1")
        Dim miscellaneousParagraph314 = textGroup.AddText()
        miscellaneousParagraph314.Style = normalStyle
        miscellaneousParagraph314.Margins.Bottom = 5
        miscellaneousParagraph314.AddTarget("Target3", My.Resources.Sections_Target & " 3...")
        miscellaneousParagraph314.AddContent(My.Resources.Sections_Target & " 3")

        ' The stretcher is added after the last target paragraph, so it is the final element
        ' inside the bordered group.
        textGroup.AddStretcher()

        ' Page

        Dim miscellaneousPage = miscellaneousSection.AddPage(500, 300)
        ' The page is added at a custom size of 500 by 300 and marked Blank. It carries only its
        ' own positioned title, rather than the flowing group content.
        miscellaneousPage.Blank = True

        ' The title is placed at (100, 100) with the same third-argument form as the stationery
        ' text. As an H1 heading it also takes part in the TOC.
        Dim miscellaneousPageTitle = miscellaneousPage.AddText(100, 100, -20)
        miscellaneousPageTitle.Style = blueLargeStyle
        miscellaneousPageTitle.Heading = TextHeading.H1
        miscellaneousPageTitle.Margins.Bottom = 5
        miscellaneousPageTitle.AddContent(My.Resources.Sections_StandAlonePage)

        ' Index

        Dim indexSection = report.AddSection()
        ' The index section follows the content section, so the index is built from the targets
        ' added above.
        indexSection.PageSize = PageSizes.Letter
        indexSection.PageMargins.All = 35

        Dim indexTitle = indexSection.AddText()
        indexTitle.Style = blueLargeStyle
        indexTitle.Heading = TextHeading.H1
        indexTitle.Margins.Top = 10
        indexTitle.Margins.Bottom = 15
        indexTitle.AddContent(My.Resources.Sections_Index)

        ' The alphabet letters are centred, use blueLargeStyle and are indented 20 points, which
        ' sets them apart from the entries beneath them.
        Dim index = indexSection.AddIndex()
        index.Alphabet.Alignment = AlphabetAlignment.Center
        index.Alphabet.Style = blueLargeStyle
        index.Alphabet.Indents.Left = 20

        ' Index levels are matched by the order they are added. Level one holds top-level entries
        ' such as Target1, Target2 and Target3.
        Dim indexLevel1 = index.AddLevel()
        indexLevel1.Style = normalStyle
        indexLevel1.Indents.Right = 25
        indexLevel1.Indents.Bottom = 5

        ' Level two is indented 10 points further and styled red. It holds the nested part of the
        ' colon-separated Target2.1 entry.
        Dim indexLevel2 = index.AddLevel()
        indexLevel2.Style = redStyle
        indexLevel2.Indents.Left = 10
        indexLevel2.Indents.Right = 30
        indexLevel2.Indents.Bottom = 5

        ' Publishing must happen after every section is complete, and opening comes after
        ' publishing, so the viewer shows the finished output.
        Call PublishReport()
        Call OpenReport()

    End Sub


End Class
End Namespace
