' Tests the document exporter gallery by invoking each button's private Click handler on a shown
' Main form, then opening the published PDF with PdfSharp and checking its text, text operators,
' annotations or document information. GalleryFixture supplies the working folder in which Press
' expects the report, and Press deletes any earlier report first, so each check reads the file
' just written. Several helpers walk the parsed content stream of the pages, and most expected
' strings come from the project's resources; CloseDialogsWhile cancels the modal dialogs that some
' handlers show.
Imports System.IO
Imports System.Linq
Imports System.Reflection
Imports DocumentExporterGallery.Infragistics.Guidance.Documents
Imports PdfSharp.Pdf
Imports PdfSharp.Pdf.Content
Imports PdfSharp.Pdf.Content.Objects
Imports PdfSharp.Pdf.IO
Imports Xunit
Imports Res = My.Resources.Resources

Public Class MainTests
    Implements IClassFixture(Of GalleryFixture)

    ''' <summary>
    ''' IClassFixture makes xUnit build one GalleryFixture for the whole class, so its temporary
    ''' folders are made once and shared by all tests.
    ''' </summary>
    Private ReadOnly _fixture As GalleryFixture

    Public Sub New(ByVal fixture As GalleryFixture)
        _fixture = fixture
    End Sub

    ''' <summary>
    ''' Shows the form, calls the button's handler and returns the document it published. The
    ''' handler then opens the document with the shell; with no viewer here that fails after the
    ''' file is written.
    ''' </summary>
    Private Function Press(ByVal handler As String) As String
        Dim form As New Main()
        Dim file As String = Path.Combine(_fixture.WorkingFolder, form.ReportFileName)
        ' Deleting any earlier report makes the Exists check below prove that this handler wrote
        ' the file.
        If System.IO.File.Exists(file) Then System.IO.File.Delete(file)
        Try
            form.Show()
            Try
                ' Click handlers are private instance methods taking sender and e, so they are
                ' found with NonPublic and called with the form as sender; only a Win32Exception
                ' wrapped by the reflection call is swallowed, and any other failure still fails
                ' the test.
                GetType(Main).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, New Object() {form, EventArgs.Empty})
            Catch ex As TargetInvocationException When TypeOf ex.InnerException Is System.ComponentModel.Win32Exception
            End Try
        Finally
            ' Closed in Finally so a throwing handler does not leave its form open.
            form.Close()
        End Try
        Assert.True(System.IO.File.Exists(file), handler & " wrote no document")
        Return file
    End Function

    ''' <summary>Runs the action, closing (cancelling) each modal dialog it shows; returns the dialogs' texts.</summary>
    Private Shared Function CloseDialogsWhile(ByVal action As Action) As List(Of String)
        Dim texts As New List(Of String)
        ' A WinForms timer ticks from the UI thread's message loop, which keeps running inside a
        ' modal dialog, so it can close dialogs while action is still blocked showing one.
        Dim closer As New System.Windows.Forms.Timer() With {.Interval = 100}
        AddHandler closer.Tick, Sub(s, e)
                                    For Each open As System.Windows.Forms.Form In System.Windows.Forms.Application.OpenForms.Cast(Of System.Windows.Forms.Form)().Where(Function(f) f.Modal).ToList()
                                        ' Records the dialog's title followed by its controls'
                                        ' texts, space-joined, so callers can look for a message
                                        ' by prefix or content.
                                        texts.Add(open.Text & " " & String.Join(" ", open.Controls.Cast(Of System.Windows.Forms.Control)().Select(Function(c) c.Text)))
                                        open.DialogResult = System.Windows.Forms.DialogResult.Cancel
                                        open.Close()
                                    Next
                                End Sub
        closer.Start()
        Try
            action()
        Finally
            ' Disposed in Finally so the timer stops and cannot close another test's dialogs.
            closer.Dispose()
        End Try
        Return texts
    End Function

    ''' <summary>The texts written on the document's pages, in order.</summary>
    Private Shared Function Texts(ByVal file As String) As String
        Dim result As New System.Text.StringBuilder()
        Using document As PdfDocument = PdfReader.Open(file, PdfDocumentOpenMode.Import)
            For Each page As PdfPage In document.Pages
                ' Each page's content stream is parsed and every string in it appended as its own
                ' line, pages in order.
                Collect(ContentReader.ReadContent(page), result)
            Next
        End Using
        Return result.ToString()
    End Function

    Private Shared Sub Collect(ByVal content As CObject, ByVal result As System.Text.StringBuilder)
        ' Recursion walks sequences and operator operands, so a string is found at any depth, e.g.
        ' the operand of a Tj.
        If TypeOf content Is CString Then result.AppendLine(DirectCast(content, CString).Value)
        If TypeOf content Is CSequence Then
            For Each item As CObject In DirectCast(content, CSequence)
                Collect(item, result)
            Next
        End If
        If TypeOf content Is COperator Then
            For Each operand As CObject In DirectCast(content, COperator).Operands
                Collect(operand, result)
            Next
        End If
    End Sub

    ''' <summary>The texts written on each page.</summary>
    Private Shared Function PageTexts(ByVal file As String) As List(Of String)
        Dim pages As New List(Of String)
        Using document As PdfDocument = PdfReader.Open(file, PdfDocumentOpenMode.Import)
            For Each page As PdfPage In document.Pages
                Dim written As New System.Text.StringBuilder()
                Collect(ContentReader.ReadContent(page), written)
                pages.Add(written.ToString())
            Next
        End Using
        Return pages
    End Function

    ''' <summary>The header and footer are on each page the content runs onto, the divider on each page it goes on from.</summary>
    Private Shared Sub AssertRepeats(ByVal pages As List(Of String), ByVal header As String, ByVal footer As String, ByVal divider As String)
        ' At least two pages are required, otherwise there is no break to check.
        Assert.True(pages.Count > 1)
        For i As Integer = 0 To pages.Count - 1
            Assert.Contains(header, pages(i))
            Assert.Contains(footer, pages(i))
            ' True only before the last page: with three pages, pages 0 and 1 must contain the
            ' divider and page 2 must not.
            Assert.Equal(i < pages.Count - 1, pages(i).Contains(divider))
        Next
    End Sub

    Private Function PageCount(ByVal file As String) As Integer
        Using document As PdfDocument = PdfReader.Open(file, PdfDocumentOpenMode.Import)
            Return document.PageCount
        End Using
    End Function

    Private Sub AssertWrites(ByVal handler As String, ByVal ParamArray expected As String())
        Dim written As String = Texts(Press(handler))
        For Each text As String In expected
            ' Each text need only appear somewhere in the joined text of all pages; order and page
            ' are not checked.
            Assert.Contains(text, written)
        Next
    End Sub

    ''' <summary>For jobs whose content is drawn (not text): the document is written with the job's title.</summary>
    Private Sub AssertTitle(ByVal handler As String, ByVal title As String)
        Using document As PdfDocument = PdfReader.Open(Press(handler), PdfDocumentOpenMode.Import)
            Assert.Equal(title, document.Info.Title)
        End Using
    End Sub

    <Fact>
    Public Sub Attachments()
        AssertWrites("Attachments_Click", Res.Attachments_Content)
    End Sub
    <Fact>
    Public Sub BandsRepeatHeaderAndFooterWithTheDividerAtEachBreak()
        AssertRepeats(PageTexts(Press("Bands_Click")), Res.Bands_BandHeader, Res.Bands_BandFooter, Res.Bands_BandDivider)
    End Sub
    <Fact>
    Public Sub Condition()
        AssertWrites("Condition_Click", Res.Condition_DoesFit)
    End Sub
    <Fact>
    Public Sub Flow()
        AssertWrites("Flow_Click", Res.Flow_ByColumns, Res.Flow_ByRows)
    End Sub
    ''' <summary>Where each text starts across the page (x of the text position), in the order written.</summary>
    Private Shared Function TextStarts(ByVal file As String) As List(Of KeyValuePair(Of String, Double))
        Dim result As New List(Of KeyValuePair(Of String, Double))
        Using document As PdfDocument = PdfReader.Open(file, PdfDocumentOpenMode.Import)
            For Each page As PdfPage In document.Pages
                Dim x As Double = 0
                For Each op As COperator In ContentReader.ReadContent(page).OfType(Of COperator)()
                    ' Numeric operands are parsed as CReal or CInteger, so both are read as
                    ' Double; any other operand type fails the cast.
                    Dim number = Function(o As CObject) If(TypeOf o Is CReal, DirectCast(o, CReal).Value, CDbl(DirectCast(o, CInteger).Value))
                    ' BT resets x, each Td adds its horizontal offset and Tm sets x to the
                    ' matrix's fifth operand; e.g. BT, 40 700 Td, 10 0 Td then Tj records x 50.
                    If op.OpCode.Name = "BT" Then x = 0
                    If op.OpCode.Name = "Td" Then x += number(op.Operands(0))
                    If op.OpCode.Name = "Tm" Then x = number(op.Operands(4))
                    If op.OpCode.Name = "Tj" Then result.Add(New KeyValuePair(Of String, Double)(DirectCast(op.Operands(0), CString).Value, x))
                Next
            Next
        End Using
        Return result
    End Function

    <Fact>
    Public Sub FlowLaysItsTextInColumnsAndRows()
        Dim starts = TextStarts(Press("Flow_Click"))
        ' Numbered labels such as "1. " are written as strings of their own, first in the
        ' by-columns part and then in the by-rows part, so first reads the former and last the
        ' latter.
        Dim first = Function(n As String) starts.First(Function(t) t.Key = n & ". ").Value
        Dim last = Function(n As String) starts.Last(Function(t) t.Key = n & ". ").Value
        ' By columns: the left column (40%) goes on in the right one.
        Assert.True(first("6") > first("1") + 150, first("6") & " / " & first("1"))
        ' By rows: three paragraphs of 30% side by side, the fourth starts the next row.
        Assert.True(last("2") > last("1") + 100 AndAlso last("3") > last("2") + 100, last("2") & " / " & last("1"))
        ' Row 2's first paragraph must start where row 1's did, to 1 decimal place.
        Assert.Equal(last("1"), last("4"), 1)
    End Sub

    ''' <summary>Each text written on the first page with its fill colour (rg) and font size (Tf), and "underlined" where a rectangle follows it.</summary>
    Private Shared Function TextStyles(ByVal file As String) As Dictionary(Of String, String)
        Dim result As New Dictionary(Of String, String)
        Using document As PdfDocument = PdfReader.Open(file, PdfDocumentOpenMode.Import)
            ' Operators are read in order, carrying the latest rg colour and Tf size; a text
            ' written twice keeps the style of its last writing.
            Dim color As String = "", size As String = "", last As String = Nothing
            For Each op As COperator In ContentReader.ReadContent(document.Pages(0)).OfType(Of COperator)()
                If op.OpCode.Name = "rg" Then color = String.Join(" ", op.Operands.Select(Function(o) o.ToString()))
                If op.OpCode.Name = "Tf" Then size = op.Operands(1).ToString()
                If op.OpCode.Name = "BT" Then last = Nothing
                ' On a single-line If every statement after the colon runs only when the condition
                ' holds; Tj remembers its text so a following re can mark it.
                If op.OpCode.Name = "Tj" Then last = DirectCast(op.Operands(0), CString).Value : result(last) = color & " " & size
                ' An re after a Tj and before the next BT or Tj marks that text underlined once,
                ' since last is then cleared; e.g. rg 0 0 0.545, Tf size 10, Tj "x", re gives "0 0
                ' 0.545 10 underlined".
                If op.OpCode.Name = "re" AndAlso last IsNot Nothing Then result(last) &= " underlined" : last = Nothing
            Next
        End Using
        Return result
    End Function

    <Fact>
    Public Sub InvoiceLinksLabelledAddresses()
        Dim file As String = Press("Invoice_Click")
        ' The addresses are written in the style they are added with (dark blue, 10 pt, underlined), the label in the text's.
        Dim styles = TextStyles(file)
        Assert.Equal("0 0 0.545 10 underlined", styles("www.myCompany.com"))
        Assert.Equal("0 0 0.545 10 underlined", styles("name@myCustomer.com"))
        Assert.Equal("0 0 0 12", styles("Web: "))
        Using document As PdfDocument = PdfReader.Open(file, PdfDocumentOpenMode.Import)
            ' Each annotation's /A action is read for its /URI, in the order the page lists the
            ' annotations.
            Dim links = document.Pages(0).Annotations.Cast(Of PdfSharp.Pdf.Annotations.PdfAnnotation)().Select(Function(a) a.Elements.GetDictionary("/A").Elements.GetString("/URI")).ToList()
            Assert.Equal({"http://www.myCompany.com", "mailto:sales@myCompany.com", "mailto:name@myCustomer.com"}, links)
        End Using
    End Sub

    <Fact>
    Public Sub FontEmbedding()
        AssertWrites("FontEmbedding_Click", Res.FontEmbedding_ContentHeader)
    End Sub
    <Fact>
    Public Sub GridRepeatsHeaderAndFooterWithTheDividerAtEachBreak()
        AssertRepeats(PageTexts(Press("Grid_Click")), Res.Grid_GridHeader, Res.Grid_GridFooter, Res.Grid_GridDivider)
    End Sub
    <Fact>
    Public Sub Grouping()
        AssertWrites("Grouping_Click", Res.Grouping_Vertical, Res.Grouping_Horizontal)
    End Sub
    ''' <summary>Next Link goes to the target of the text after it, a named place of the document.</summary>
    <Fact>
    Public Sub HyperlinksGoToTheirTargets()
        Using document As PdfDocument = PdfReader.Open(Press("Hyperlinks_Click"), PdfDocumentOpenMode.Import)
            Dim annotations = document.Pages(0).Elements.GetArray("/Annots")
            Dim nextLink = DirectCast(DirectCast(annotations.Elements(0), PdfSharp.Pdf.Advanced.PdfReference).Value, PdfDictionary)
            ' The first /Annots entry is an indirect reference, resolved to its dictionary; the /D
            ' of its /A action holds the destination name.
            Assert.Equal("Link2", nextLink.Elements.GetDictionary("/A").Elements.GetString("/D"))
            ' Named destinations are read from the catalog's /Names dictionary under /Dests as one
            ' flat /Names array of names and destinations, and only its strings are searched.
            Dim names = document.Internals.Catalog.Elements.GetDictionary("/Names").Elements.GetDictionary("/Dests").Elements.GetArray("/Names")
            Assert.Contains("Link2", names.Elements.OfType(Of PdfString)().Select(Function(n) n.Value))
        End Using
    End Sub
    <Fact>
    Public Sub Images()
        AssertWrites("Images_Click", Res.Shared_Image)
    End Sub
    <Fact>
    Public Sub Invoice()
        AssertWrites("Invoice_Click", Res.Invoice_CompanyName, Res.Invoice_Total)
    End Sub
    ''' <summary>The quick table's second row has one cell spanning both columns (100 + 200 points): its text wraps at that width.</summary>
    <Fact>
    Public Sub LightweightElementsSpanTheQuickTablesColumns()
        ' Splitting on CR and LF, empties removed, gives one entry per written string, so a whole
        ' line can be matched exactly.
        Dim lines As String() = Texts(Press("LightweightElements_Click")).Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
        Assert.Contains(Res.LightweightElements_ListItem & " 3", lines)
        Assert.Contains(lines, Function(l) l.StartsWith("Lorem ipsum dolor sit amet, consectetur adipiscing"))
    End Sub
    <Fact>
    Public Sub List()
        AssertWrites("List_Click", Res.List_List, Res.Shared_SublistItem)
    End Sub
    ''' <summary>The text is in the face read from the sample's font file (DejaVu Sans Mono Oblique), embedded in the document.</summary>
    <Fact>
    Public Sub LocalFonts()
        Using document As PdfDocument = PdfReader.Open(Press("LocalFonts_Click"), PdfDocumentOpenMode.Import)
            Assert.Equal(Res.LocalFonts_Title, document.Info.Title)
            Dim fonts As PdfDictionary = document.Pages(0).Resources.Elements.GetDictionary("/Font")
            ' Contains rather than equality lets a base font name carry text around the face name;
            ' Single requires exactly one such font, and /FontFile2 is the PDF entry holding an
            ' embedded TrueType font program.
            Dim local As PdfDictionary = fonts.Elements.Keys.Select(Function(key) fonts.Elements.GetDictionary(key)).Single(Function(font) font.Elements.GetName("/BaseFont").Contains("DejaVu Sans Mono Oblique"))
            Assert.NotNull(local.Elements.GetDictionary("/FontDescriptor").Elements.GetDictionary("/FontFile2"))
        End Using
    End Sub
    <Fact>
    Public Sub MetafileImage()
        AssertWrites("MetafileImage_Click", Res.MetafileImage_Metafile)
    End Sub
    <Fact>
    Public Sub Patterns()
        AssertWrites("Patterns_Click", Res.Pattern_TextPattern, Res.Pattern_TreePattern)
    End Sub
    <Fact>
    Public Sub RichContent()
        AssertTitle("RichContent_Click", Res.RichContent_Title)
    End Sub
    <Fact>
    Public Sub Rotator()
        AssertWrites("Rotator_Click", Res.Rotator_RotatedText)
    End Sub
    <Fact>
    Public Sub RuledLine()
        AssertWrites("RuledLine_Click", Res.RuledLine_Description)
    End Sub
    ''' <summary>The subsegment's repeating header starts each page its (randomly long) items run onto; the segment's footer ends the last,
    ''' alone where the items fill the page before it.</summary>
    <Fact>
    Public Sub SegmentsRepeatTheSubsegmentHeader()
        Dim pages As List(Of String) = PageTexts(Press("Segments_Click"))
        Assert.True(pages.Count > 1)
        Assert.All(pages.Where(Function(page) page.Contains(Res.Shared_Item)), Sub(page) Assert.Contains(Res.Segments_SubsegmentHeader, page))
        Assert.Contains(Res.Segments_SegmentFooter, pages.Last())
    End Sub
    <Fact>
    Public Sub Shapes()
        AssertWrites("Shapes_Click", Res.Shapes_Shapes, Res.Shapes_Polygon)
    End Sub
    <Fact>
    Public Sub Site()
        AssertWrites("Site_Click", Res.Site_Site)
    End Sub
    <Fact>
    Public Sub Table()
        AssertWrites("Table_Click", Res.Table_TableHeader, Res.Table_TableFooter)
    End Sub
    <Fact>
    Public Sub Text()
        AssertWrites("TextButton_Click", Res.Text_LeftAligned, Res.Text_Justified)
    End Sub
    ''' <summary>The Lorem paragraphs of the text, grid and table reports are wrapped into lines, and no page holds only its number.</summary>
    <Fact>
    Public Sub ReportsWrapTheirTextAndFillEveryPage()
        ' Press deletes the previous report, so each pass checks the file its own handler wrote.
        For Each handler As String In {"TextButton_Click", "Grid_Click", "Table_Click"}
            Dim file As String = Press(handler)
            Using document As PdfDocument = PdfReader.Open(file, PdfDocumentOpenMode.Import)
                For Each page As PdfPage In document.Pages
                    Dim written As New System.Text.StringBuilder()
                    Collect(ContentReader.ReadContent(page), written)
                    Dim lines As String() = written.ToString().Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
                    ' Each page needs a line other than a "Page " number line, so a page whose
                    ' only text is its number fails.
                    Assert.Contains(lines, Function(l) Not l.StartsWith("Page "))
                    ' The whole trimmed paragraph in one string would mean it was written without
                    ' being broken into lines.
                    Assert.DoesNotContain(lines, Function(l) l.Contains(Res.Shared_LoremIpsum1.Trim()))
                Next
            End Using
            ' The phrase must still be in the document, so the per-page checks cannot pass on text
            ' that was never written.
            Assert.Contains("commodo consequat.", Texts(file))
        Next
    End Sub
    <Fact>
    Public Sub Tree()
        AssertWrites("Tree_Click", Res.Tree_Root)
    End Sub
    ''' <summary>The canvas holds its label and its link to the second page, which the page break leaves.</summary>
    <Fact>
    Public Sub CanvasLinksToTheSecondPage()
        Dim file As String = Press("Canvas_Click")
        Assert.Contains(Res.Canvas_GoToPage2, PageTexts(file)(0))
        Using document As PdfDocument = PdfReader.Open(file, PdfDocumentOpenMode.Import)
            Assert.Equal(2, document.PageCount)
            Dim link = DirectCast(DirectCast(document.Pages(0).Elements.GetArray("/Annots").Elements(0), PdfSharp.Pdf.Advanced.PdfReference).Value, PdfDictionary)
            ' /Dest's first element references the target page; Assert.Same checks it resolves to
            ' the very object of the second page.
            Assert.Same(document.Pages(1), DirectCast(link.Elements.GetArray("/Dest").Elements(0), PdfSharp.Pdf.Advanced.PdfReference).Value)
        End Using
    End Sub

    <Fact>
    Public Sub LoadXmlAddsTheFileTexts()
        AssertWrites("LoadXML_Click", "A report read from an XML file.")
    End Sub

    <Fact>
    Public Sub CallbackNumbersTheLoadedTexts()
        AssertWrites("Callback_Click", "First text of the report file. (1)", "Third text of the report file. (3)")
    End Sub

    <Fact>
    Public Sub ContainerLoadsTheFile()
        AssertWrites("ContainerReport_Click", "This text was loaded into a container from a report file.")
    End Sub

    <Fact>
    Public Sub ConvertersReadHtmlRtfAndText()
        AssertWrites("Converters_Click", "A larger blue font.", "A centred red paragraph.", "Each line becomes a text of the report.")
    End Sub

    <Fact>
    Public Sub ConvertersFromAnotherFolder()
        Dim elsewhere As String = Path.Combine(_fixture.WorkingFolder, "elsewhere", "deeper")
        Directory.CreateDirectory(elsewhere)
        Dim old As String = Environment.CurrentDirectory
        ' WorkingFolder reads the current directory, so here Press also looks for the report in
        ' elsewhere\deeper, and the converters must find their inputs without relying on the
        ' current folder; Finally restores it for the other tests.
        Environment.CurrentDirectory = elsewhere
        Try
            AssertWrites("Converters_Click", "A larger blue font.", "A centred red paragraph.", "Each line becomes a text of the report.")
        Finally
            Environment.CurrentDirectory = old
        End Try
    End Sub

    <Fact>
    Public Sub FileBufferWritesEachImage()
        AssertWrites("FileBuffer_Click", Res.Shared_Image & "1", Res.Shared_Image & "24")
    End Sub

    <Fact>
    Public Sub SectionsWritesContentsHeaderAndPageNumbers()
        ' "Page 2 of " without a total accepts any page count of two or more.
        AssertWrites("Sections_Click", Res.Sections_TableOfContents, Res.Sections_Header, "Page 2 of ")
    End Sub

    <Fact>
    Public Sub CustomPropertiesGoIntoTheDocumentInformation()
        Using document As PdfDocument = PdfReader.Open(Press("CustomProperties_Click"), PdfDocumentOpenMode.Import)
            ' The custom property is looked up by its name as a key of the document information
            ' dictionary.
            Assert.Equal("John", document.Info.Elements.GetString("/Name"))
            Assert.Equal(Res.CustomProperties_Title, document.Info.Title)
        End Using
    End Sub

    <Fact>
    Public Sub ViewerPreferencesHideTheViewerBars()
        Using document As PdfDocument = PdfReader.Open(Press("ViewerPreferences_Click"), PdfDocumentOpenMode.Import)
            Dim preferences = document.Internals.Catalog.Elements.GetDictionary("/ViewerPreferences")
            Assert.True(preferences.Elements.GetBoolean("/HideMenubar"))
            Assert.True(preferences.Elements.GetBoolean("/HideToolbar"))
        End Using
    End Sub

    <Fact>
    Public Sub PrintingPublishesBothSectionsBeforeAskingForAPrinter()
        Dim file As String = Nothing
        ' Press runs under the dialog closer, which cancels every modal dialog; exactly one must
        ' appear, and the report must still have been written.
        Dim shown As List(Of String) = CloseDialogsWhile(Sub() file = Press("Printing_Click"))
        Assert.Single(shown)
        Using document As PdfDocument = PdfReader.Open(file, PdfDocumentOpenMode.Import)
            Assert.Equal(2, document.PageCount)
            ' Page one is portrait, narrower than tall, and page two landscape.
            Assert.True(document.Pages(0).Width.Point < document.Pages(0).Height.Point)
            Assert.True(document.Pages(1).Width.Point > document.Pages(1).Height.Point)
        End Using
    End Sub

    <Fact>
    Public Sub SignatureWithoutTheCertificateOnlyTellsSo()
        Dim form As New Main()
        Dim file As String = Path.Combine(_fixture.WorkingFolder, form.ReportFileName)
        If System.IO.File.Exists(file) Then System.IO.File.Delete(file)
        Try
            form.Show()
            ' Press is not used, since it asserts that a report exists; here the handler runs
            ' under the dialog closer and no report may be written.
            Dim shown As List(Of String) = CloseDialogsWhile(Sub() GetType(Main).GetMethod("Signature_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, New Object() {form, EventArgs.Empty}))
            Assert.StartsWith(Res.Signature_ErrorTitle, Assert.Single(shown))
            Assert.False(System.IO.File.Exists(file))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ThumbnailsSavesAPictureOfEachPage()
        Dim file As String = Press("Thumbnails_Click")
        ' One png and one emf picture per page, named image1 to image3, are expected in the
        ' working folder.
        Assert.Equal(3, PageCount(file))
        For page As Integer = 1 To 3
            Assert.True(System.IO.File.Exists(Path.Combine(_fixture.WorkingFolder, "image" & page & ".png")))
            Assert.True(System.IO.File.Exists(Path.Combine(_fixture.WorkingFolder, "image" & page & ".emf")))
        Next
    End Sub
End Class
