' Four click handlers on the main form each build a sample report that shows one layout feature:
' nested segments with headers and footers, vector shapes drawn on a site, a PDF digital
' signature, and text placed at fixed positions on a site. Every handler follows the same order.
' It calls SetupReportInfo with a title resource, adds content to the form-level section or sets
' report preferences, then calls PublishReport and finally OpenReport. The handlers share the
' form-level section and report fields and the normalStyle, redStyle and redSubscriptStyle styles,
' so content from one handler relies on whatever SetupReportInfo prepares beforehand.
Namespace DocumentExporterGallery.Infragistics.Guidance.Documents
    Partial Public Class Main
        Inherits System.Windows.Forms.Form

#Region "Fields"

#End Region

#Region "Methods"

        ''' <summary>
        ''' Builds a bordered top-level segment with two headers, a footer and intro text. Inside it
        ''' sits a dashed subsegment holding 19 justified items, each with a random number of extra
        ''' lines, so the content length changes from click to click.
        ''' </summary>
        Private Sub Segments_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Segments.Click
            ' SetupReportInfo runs before anything is added to section, matching the order used by
            ' every handler here.
            Me.SetupReportInfo(My.Resources.Segments_Title)
            ' This intro paragraph is added to the section itself, so it sits above the segment
            ' rather than inside it; the bottom margin of 5 separates it from the segment border.
            Dim text As Global.Infragistics.Documents.Reports.Report.Text.IText = section.AddText()
            text.Style = normalStyle
            text.Margins.Bottom = 5
            text.AddContent(My.Resources.Segments_Segment)
            ' The top-level segment gets a black border of width 5, vertical margins and padding
            ' of 5, and a beige background of RGB (240, 240, 220). Stretch is set to True.
            Dim topLevelSegment As Global.Infragistics.Documents.Reports.Report.Segment.ISegment = section.AddSegment()
            topLevelSegment.Borders = New Global.Infragistics.Documents.Reports.Report.Borders(Global.Infragistics.Documents.Reports.Graphics.Pens.Black, 5)
            topLevelSegment.Margins.Vertical = 5
            topLevelSegment.Paddings.All = 5
            topLevelSegment.Background = New Global.Infragistics.Documents.Reports.Report.Background(New Global.Infragistics.Documents.Reports.Graphics.Color(240, 240, 220))
            topLevelSegment.Stretch = True
            ' The first header sets Repeat to False explicitly; the second header below leaves
            ' Repeat untouched, so the two headers can behave differently.
            Dim topLevelHeader1 As Global.Infragistics.Documents.Reports.Report.Segment.ISegmentHeader = topLevelSegment.AddHeader()
            topLevelHeader1.Repeat = False
            topLevelHeader1.Borders = New Global.Infragistics.Documents.Reports.Report.Borders(Global.Infragistics.Documents.Reports.Graphics.Pens.Black, 5)
            topLevelHeader1.Paddings.All = 5
            topLevelHeader1.Background = New Global.Infragistics.Documents.Reports.Report.Background(Global.Infragistics.Documents.Reports.Graphics.Brushes.LightSkyBlue)
            text = topLevelHeader1.AddText()
            text.Style = normalStyle
            text.AddContent(My.Resources.Segments_SegmentHeader & " 1")
            ' A second header on the same segment, styled like the first but without an explicit
            ' Repeat value.
            Dim topLevelHeader2 As Global.Infragistics.Documents.Reports.Report.Segment.ISegmentHeader = topLevelSegment.AddHeader()
            topLevelHeader2.Borders = New Global.Infragistics.Documents.Reports.Report.Borders(Global.Infragistics.Documents.Reports.Graphics.Pens.Black, 5)
            topLevelHeader2.Paddings.All = 5
            topLevelHeader2.Background = New Global.Infragistics.Documents.Reports.Report.Background(Global.Infragistics.Documents.Reports.Graphics.Brushes.LightSkyBlue)
            text = topLevelHeader2.AddText()
            text.Style = normalStyle
            text.AddContent(My.Resources.Segments_SegmentHeader & " 2")
            ' The footer uses a LightSeaGreen background to set it apart from the LightSkyBlue
            ' headers.
            Dim footer As Global.Infragistics.Documents.Reports.Report.Segment.ISegmentFooter = topLevelSegment.AddFooter()
            footer.Borders = New Global.Infragistics.Documents.Reports.Report.Borders(Global.Infragistics.Documents.Reports.Graphics.Pens.Black, 5)
            footer.Paddings.All = 5
            footer.Background = New Global.Infragistics.Documents.Reports.Report.Background(Global.Infragistics.Documents.Reports.Graphics.Brushes.LightSeaGreen)
            text = footer.AddText()
            text.Style = normalStyle
            text.AddContent(My.Resources.Segments_SegmentFooter)
            ' This text goes into the segment body, after its headers and footer are attached; the
            ' top margin of 10 spaces it away from the headers.
            text = topLevelSegment.AddText()
            text.Style = normalStyle
            text.Margins.Top = 10
            text.Margins.Bottom = 5
            text.AddContent(My.Resources.Segments_Subsegment)
            ' The subsegment is nested inside topLevelSegment rather than the section, so it is
            ' drawn within the outer border and padding. Its border is a dashed black pen of width
            ' 1.
            Dim subsegment As Global.Infragistics.Documents.Reports.Report.Segment.ISegment = topLevelSegment.AddSegment()
            subsegment.Borders = New Global.Infragistics.Documents.Reports.Report.Borders(New Global.Infragistics.Documents.Reports.Graphics.Pen(Global.Infragistics.Documents.Reports.Graphics.Colors.Black, 1, Global.Infragistics.Documents.Reports.Graphics.DashStyle.Dash), 5)
            subsegment.Margins.Vertical = 5
            subsegment.Paddings.All = 5
            subsegment.Background = New Global.Infragistics.Documents.Reports.Report.Background(Global.Infragistics.Documents.Reports.Graphics.Brushes.Ivory)
            Dim header As Global.Infragistics.Documents.Reports.Report.Segment.ISegmentHeader = subsegment.AddHeader()
            ' Unlike topLevelHeader1, this header sets Repeat to True, so the output contrasts the
            ' two settings.
            header.Repeat = True
            header.Borders = New Global.Infragistics.Documents.Reports.Report.Borders(Global.Infragistics.Documents.Reports.Graphics.Pens.Black, 5)
            header.Paddings.All = 5
            header.Background = New Global.Infragistics.Documents.Reports.Report.Background(Global.Infragistics.Documents.Reports.Graphics.Brushes.BurlyWood)
            text = header.AddText()
            text.Style = normalStyle
            text.AddContent(My.Resources.Segments_SubsegmentHeader)
            ' A single unseeded Random is created per click, so the extra-line counts differ
            ' between runs and so does the total length of the subsegment.
            Dim random As New Random()
            ' Runs for i = 1 through 19 inclusive, producing 19 item paragraphs.
            For i As Integer = 1 To 19 Step 1
                text = subsegment.AddText()
                text.Style = normalStyle
                text.Alignment.Horizontal = Global.Infragistics.Documents.Reports.Report.Alignment.Justify
                text.Margins.All = 5
                text.AddContent(My.Resources.Shared_Item)
                ' The item number and ". " are appended in redSubscriptStyle after the plain item
                ' label; for i = 3 this yields "3. " in that style.
                text.AddContent(i.ToString() & ". ", redSubscriptStyle)
                text.AddContent(My.Resources.Shared_LoremIpsum1 & My.Resources.Shared_LoremIpsum2)
                Dim extraLineCount As Integer = 0
                ' Next(5) returns 0 to 4, so each item gets up to four extra lines. For example,
                ' extraLines = 2 makes the loop run twice, appending a line break, the extra-line
                ' text and then "1", followed by the same for "2". With 0 the loop body never
                ' runs.
                Dim extraLines As Integer = random.Next(5)
                While extraLineCount < extraLines
                    extraLineCount += 1
                    text.AddLineBreak()
                    text.AddContent(My.Resources.Shared_ExtraTextLine)
                    text.AddContent(extraLineCount.ToString(), redSubscriptStyle)
                End While
            Next
            ' The report is published before it is opened, the same order as in every other
            ' handler.
            Me.PublishReport()
            Me.OpenReport()
        End Sub

        ''' <summary>
        ''' Draws one of each shape type on a single site using absolute coordinates, and places a
        ''' label next to each shape. Most labels use the same angle as their shape so the text
        ''' follows the shape's tilt.
        ''' </summary>
        Private Sub Shapes_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Shapes.Click
            Me.SetupReportInfo(My.Resources.Shapes_Title)
            Dim text As Global.Infragistics.Documents.Reports.Report.Text.IText = section.AddText()
            text.Style = normalStyle
            text.Margins.Bottom = 5
            text.AddContent(My.Resources.Shapes_Shapes)
            ' A site is used here rather than plain flow content because shapes need X/Y
            ' coordinates relative to the site.
            Dim site As Global.Infragistics.Documents.Reports.Report.ISite = section.AddSite()
            site.Borders = New Global.Infragistics.Documents.Reports.Report.Borders(Global.Infragistics.Documents.Reports.Graphics.Pens.Black, 5)
            site.Margins.Vertical = 5
            site.Paddings.All = 5
            site.Background = New Global.Infragistics.Documents.Reports.Report.Background(New Global.Infragistics.Documents.Reports.Graphics.Color(240, 240, 220))
            ' Red-outlined rectangle at (30, 30), sized 150 by 100, with corner radius 5 and
            ' rotated by 15.
            Dim rectangle As Global.Infragistics.Documents.Reports.Report.Shapes.IRectangle = site.Shapes.AddRectangle()
            rectangle.Pen = New Global.Infragistics.Documents.Reports.Graphics.Pen(Global.Infragistics.Documents.Reports.Graphics.Colors.Red, 5)
            rectangle.Brush = New Global.Infragistics.Documents.Reports.Graphics.SolidColorBrush(New Global.Infragistics.Documents.Reports.Graphics.Color(255, 240, 240))
            rectangle.X = 30
            rectangle.Y = 30
            rectangle.Width = 150
            rectangle.Height = 100
            rectangle.Radius = 5
            rectangle.Angle = 15
            ' The label shares the rectangle's Angle of 15 and starts at X = 60, inside the
            ' rectangle's 30 to 180 horizontal span.
            Dim label As Global.Infragistics.Documents.Reports.Report.Shapes.ILabel = site.Shapes.AddLabel()
            label.Font = New Global.Infragistics.Documents.Reports.Graphics.Font(My.Resources.Shared_FontName, 12)
            label.Brush = Global.Infragistics.Documents.Reports.Graphics.Brushes.Black
            label.X = 60
            label.Y = 30
            label.Text = My.Resources.Shapes_Rectangle
            label.Angle = 15
            ' The line runs from (220, 30) to (320, 130), with dx = 100 and dy = 100, which gives
            ' a 45-degree slope; the following label uses Angle 45 so its text lies along the
            ' line.
            Dim line As Global.Infragistics.Documents.Reports.Report.Shapes.ILine = site.Shapes.AddLine()
            line.Pen = New Global.Infragistics.Documents.Reports.Graphics.Pen(Global.Infragistics.Documents.Reports.Graphics.Colors.Green, 5)
            line.X1 = 220
            line.Y1 = 30
            line.X2 = 320
            line.Y2 = 130
            label = site.Shapes.AddLabel()
            label.Font = New Global.Infragistics.Documents.Reports.Graphics.Font(My.Resources.Shared_FontName, 12)
            label.Brush = Global.Infragistics.Documents.Reports.Graphics.Brushes.Black
            label.X = 250
            label.Y = 35
            label.Text = My.Resources.Shapes_Line
            label.Angle = 45
            ' The ellipse is rotated by -20, and its label below uses the same -20 so the text
            ' tilts with it.
            Dim ellipse As Global.Infragistics.Documents.Reports.Report.Shapes.IEllipse = site.Shapes.AddEllipse()
            ellipse.Pen = New Global.Infragistics.Documents.Reports.Graphics.Pen(Global.Infragistics.Documents.Reports.Graphics.Colors.Blue, 5)
            ellipse.Brush = New Global.Infragistics.Documents.Reports.Graphics.SolidColorBrush(New Global.Infragistics.Documents.Reports.Graphics.Color(240, 240, 255))
            ellipse.X = 350
            ellipse.Y = 30
            ellipse.Width = 150
            ellipse.Height = 100
            ellipse.Angle = -20
            label = site.Shapes.AddLabel()
            label.Font = New Global.Infragistics.Documents.Reports.Graphics.Font(My.Resources.Shared_FontName, 12)
            label.Brush = Global.Infragistics.Documents.Reports.Graphics.Brushes.Black
            label.X = 400
            label.Y = 80
            label.Text = My.Resources.Shapes_Ellipse
            label.Angle = -20
            ' The polyline is an open chain of five dotted points; it gets no Brush, so only its
            ' stroke is drawn.
            Dim polyline As Global.Infragistics.Documents.Reports.Report.Shapes.IPolyline = site.Shapes.AddPolyline()
            polyline.Pen = New Global.Infragistics.Documents.Reports.Graphics.Pen(Global.Infragistics.Documents.Reports.Graphics.Colors.Green, 5, Global.Infragistics.Documents.Reports.Graphics.DashStyle.Dot)
            polyline.Points = New Global.Infragistics.Documents.Reports.Graphics.Point() {New Global.Infragistics.Documents.Reports.Graphics.Point(30, 200), New Global.Infragistics.Documents.Reports.Graphics.Point(185, 220), New Global.Infragistics.Documents.Reports.Graphics.Point(150, 350), New Global.Infragistics.Documents.Reports.Graphics.Point(125, 260), New Global.Infragistics.Documents.Reports.Graphics.Point(70, 300)}
            label = site.Shapes.AddLabel()
            label.Font = New Global.Infragistics.Documents.Reports.Graphics.Font(My.Resources.Shared_FontName, 12)
            label.Brush = Global.Infragistics.Documents.Reports.Graphics.Brushes.Black
            label.X = 70
            label.Y = 220
            label.Text = My.Resources.Shapes_Polyline
            label.Angle = 5
            ' Unlike the polyline, the polygon gets a fill Brush, and its four points form a
            ' closed shape.
            Dim polygon As Global.Infragistics.Documents.Reports.Report.Shapes.IPolygon = site.Shapes.AddPolygon()
            polygon.Pen = New Global.Infragistics.Documents.Reports.Graphics.Pen(Global.Infragistics.Documents.Reports.Graphics.Colors.Goldenrod, 5)
            polygon.Brush = New Global.Infragistics.Documents.Reports.Graphics.SolidColorBrush(New Global.Infragistics.Documents.Reports.Graphics.Color(250, 250, 245))
            polygon.Points = New Global.Infragistics.Documents.Reports.Graphics.Point() {New Global.Infragistics.Documents.Reports.Graphics.Point(230, 200), New Global.Infragistics.Documents.Reports.Graphics.Point(385, 220), New Global.Infragistics.Documents.Reports.Graphics.Point(350, 350), New Global.Infragistics.Documents.Reports.Graphics.Point(270, 300)}
            label = site.Shapes.AddLabel()
            label.Font = New Global.Infragistics.Documents.Reports.Graphics.Font(My.Resources.Shared_FontName, 12)
            label.Brush = Global.Infragistics.Documents.Reports.Graphics.Brushes.Black
            label.X = 270
            label.Y = 220
            label.Text = My.Resources.Shapes_Polygon
            label.Angle = 5
            ' With StartAngle -45 and EndAngle 265, the pie spans 310 degrees. The arc below uses
            ' the same angles and size but has no Brush, for comparison.
            Dim pie As Global.Infragistics.Documents.Reports.Report.Shapes.IPie = site.Shapes.AddPie()
            pie.Pen = New Global.Infragistics.Documents.Reports.Graphics.Pen(Global.Infragistics.Documents.Reports.Graphics.Colors.DarkOrchid, 5)
            pie.Brush = New Global.Infragistics.Documents.Reports.Graphics.SolidColorBrush(New Global.Infragistics.Documents.Reports.Graphics.Color(250, 230, 250))
            pie.X = 400
            pie.Y = 230
            pie.Width = 100
            pie.Height = 100
            pie.StartAngle = -45
            pie.EndAngle = 265
            label = site.Shapes.AddLabel()
            label.Font = New Global.Infragistics.Documents.Reports.Graphics.Font(My.Resources.Shared_FontName, 12)
            label.Brush = Global.Infragistics.Documents.Reports.Graphics.Brushes.Black
            label.X = 450
            label.Y = 290
            label.Text = My.Resources.Shapes_Pie
            label.Angle = -40
            ' The path starts at (100, 400) and draws a straight segment to (300, 500). Each
            ' CurveTo then takes three coordinate pairs, and ClosePath joins the last point back
            ' to the start so the DashDot outline and fill form a closed figure.
            Dim path As Global.Infragistics.Documents.Reports.Report.Shapes.IPath = site.Shapes.AddPath()
            path.Pen = New Global.Infragistics.Documents.Reports.Graphics.Pen(Global.Infragistics.Documents.Reports.Graphics.Colors.DarkBlue, 5, Global.Infragistics.Documents.Reports.Graphics.DashStyle.DashDot)
            path.Brush = New Global.Infragistics.Documents.Reports.Graphics.SolidColorBrush(New Global.Infragistics.Documents.Reports.Graphics.Color(250, 250, 245))
            path.MoveTo(100, 400)
            path.LineTo(300, 500)
            path.CurveTo(120, 560, 100, 520, 70, 480)
            path.CurveTo(320, 360, 200, 320, 150, 600)
            path.ClosePath()
            ' This label sets no Angle, unlike the other shape labels.
            label = site.Shapes.AddLabel()
            label.Font = New Global.Infragistics.Documents.Reports.Graphics.Font(My.Resources.Shared_FontName, 12)
            label.Brush = Global.Infragistics.Documents.Reports.Graphics.Brushes.Black
            label.X = 140
            label.Y = 460
            label.Text = My.Resources.Shapes_Path
            ' The arc repeats the pie's 100 by 100 bounds and -45 to 265 angles, but only its
            ' outline is stroked with the red pen.
            Dim arc As Global.Infragistics.Documents.Reports.Report.Shapes.IArc = site.Shapes.AddArc()
            arc.Pen = New Global.Infragistics.Documents.Reports.Graphics.Pen(Global.Infragistics.Documents.Reports.Graphics.Colors.Red, 5)
            arc.X = 370
            arc.Y = 420
            arc.Width = 100
            arc.Height = 100
            arc.StartAngle = -45
            arc.EndAngle = 265
            label = site.Shapes.AddLabel()
            label.Font = New Global.Infragistics.Documents.Reports.Graphics.Font(My.Resources.Shared_FontName, 12)
            label.Brush = Global.Infragistics.Documents.Reports.Graphics.Brushes.Black
            label.X = 430
            label.Y = 415
            label.Text = My.Resources.Shapes_Arc
            label.Angle = 15
            ' Publishing happens only after all shapes are added to the site.
            Me.PublishReport()
            Me.OpenReport()
        End Sub

        ''' <summary>
        ''' Looks up a signing certificate in the current user's personal store. If one is found, it
        ''' becomes the report's PDF signature along with a reason, location and contact info, and a
        ''' signed-document report is produced.
        ''' </summary>
        Private Sub Signature_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Signature.Click
            Me.SetupReportInfo(My.Resources.Signature_Title)
            ' Searches StoreName.My for the current user, which is the personal certificate store,
            ' opened read-only because it is only searched.
            Dim store As New System.Security.Cryptography.X509Certificates.X509Store(System.Security.Cryptography.X509Certificates.StoreName.My, System.Security.Cryptography.X509Certificates.StoreLocation.CurrentUser)
            store.Open(System.Security.Cryptography.X509Certificates.OpenFlags.ReadOnly)
            ' The search matches the subject name "MyCert1", and the True argument returns only
            ' certificates that pass validation, so an expired or untrusted match counts as not
            ' found.
            Dim c As System.Security.Cryptography.X509Certificates.X509Certificate2Collection = store.Certificates.Find(System.Security.Cryptography.X509Certificates.X509FindType.FindBySubjectName, "MyCert1", True)
            ' The store can be closed right after Find, because the collection has already been
            ' retrieved.
            store.Close()
            ' With no matching certificate, a warning is shown and the handler returns before
            ' publishing, so no report is opened even though SetupReportInfo has already run.
            If c.Count = 0 Then
                MessageBox.Show(My.Resources.Signature_ErrorText, My.Resources.Signature_ErrorTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If
            ' If several certificates match, the first one in the collection is used.
            report.Preferences.PDF.Signature.Certificate = c.Item(0)
            report.Preferences.PDF.Signature.Reason = My.Resources.Signature_Agree
            report.Preferences.PDF.Signature.Location = My.Resources.Signature_USA
            report.Preferences.PDF.Signature.ContactInfo = My.Resources.Signature_Phone
            ' Signature settings are assigned before content is added and the report is published,
            ' so they are in place when PublishReport runs.
            Me.AddContentToReport(My.Resources.Signature_Signed)
            Me.PublishReport()
            Me.OpenReport()
        End Sub

        ''' <summary>
        ''' Places three fixed-width justified text blocks at explicit positions on a site, two of
        ''' them rotated. Each block starts with a red prefix that prints its own position and
        ''' angle.
        ''' </summary>
        Private Sub Site_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SiteButton.Click
            Me.SetupReportInfo(My.Resources.Site_Title)
            Dim text As Global.Infragistics.Documents.Reports.Report.Text.IText = section.AddText()
            text.Style = normalStyle
            text.Margins.Bottom = 5
            text.AddContent(My.Resources.Site_Site)
            Dim site As Global.Infragistics.Documents.Reports.Report.ISite = section.AddSite()
            site.Borders = New Global.Infragistics.Documents.Reports.Report.Borders(Global.Infragistics.Documents.Reports.Graphics.Pens.Black, 5)
            site.Margins.Vertical = 5
            site.Paddings.All = 5
            site.Background = New Global.Infragistics.Documents.Reports.Report.Background(New Global.Infragistics.Documents.Reports.Graphics.Color(240, 240, 220))
            ' AddText(10, 10) positions the block by left and top within the site, with no
            ' rotation.
            text = site.AddText(10, 10)
            ' A FixedWidth of 200 sets the width that the justified text wraps within; this keeps
            ' the block a fixed size regardless of the site's width.
            text.Width = New Global.Infragistics.Documents.Reports.Report.FixedWidth(200)
            text.Style = normalStyle
            text.Alignment.Horizontal = Global.Infragistics.Documents.Reports.Report.Alignment.Justify
            text.Margins.All = 10
            ' The red prefix repeats the numbers passed to AddText as literal text, so changing a
            ' position means updating both places.
            text.AddContent("(" & My.Resources.Site_Left & ":10, " & My.Resources.Site_Top & ":10) ", redStyle)
            text.AddContent(My.Resources.Shared_LoremIpsum1 & My.Resources.Shared_LoremIpsum2)
            ' The third AddText argument is the rotation angle: this block is placed at (150, 150)
            ' and turned by 45.
            text = site.AddText(150, 150, 45)
            text.Width = New Global.Infragistics.Documents.Reports.Report.FixedWidth(200)
            text.Style = normalStyle
            text.Alignment.Horizontal = Global.Infragistics.Documents.Reports.Report.Alignment.Justify
            text.Margins.All = 10
            text.AddContent("(" & My.Resources.Site_Left & ":150, " & My.Resources.Site_Top & ":150, " & My.Resources.Site_Angle & ":45) ", redStyle)
            text.AddContent(My.Resources.Shared_LoremIpsum1 & My.Resources.Shared_LoremIpsum2)
            ' A negative angle rotates the block the opposite way; this one is placed at (250,
            ' 100) with an angle of -15.
            text = site.AddText(250, 100, -15)
            text.Width = New Global.Infragistics.Documents.Reports.Report.FixedWidth(200)
            text.Style = normalStyle
            text.Alignment.Horizontal = Global.Infragistics.Documents.Reports.Report.Alignment.Justify
            text.Margins.All = 10
            text.AddContent("(" & My.Resources.Site_Left & ":250, " & My.Resources.Site_Top & ":100, " & My.Resources.Site_Angle & ":-15) ", redStyle)
            text.AddContent(My.Resources.Shared_LoremIpsum1 & My.Resources.Shared_LoremIpsum2)
            ' All three blocks are on the site before the report is published and opened.
            Me.PublishReport()
            Me.OpenReport()
        End Sub

#End Region

    End Class
End Namespace
