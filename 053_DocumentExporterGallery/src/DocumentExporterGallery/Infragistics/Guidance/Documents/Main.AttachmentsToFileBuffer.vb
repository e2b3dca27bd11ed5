' Builds sample documents with the Infragistics reporting library, one Windows Forms click handler
' per feature: attachments, XML loading, bands, canvas drawing, conditions, containers,
' converters, custom properties and file buffering. Most handlers first call SetupReportInfo with
' a title, then add content to the shared report and section fields, then call PublishReport and
' OpenReport in that order. LoadXML_Click is the exception, since it loads the whole report
' straight from XML with no title step. Sample files come from a Resources folder found from the
' application startup path. ReportFileName turns the chosen export format into the output file
' name.
Imports System.IO
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Resources

Imports Infragistics.Documents.Reports.Report
Imports Infragistics.Documents.Reports.Report.Text

Namespace DocumentExporterGallery.Infragistics.Guidance.Documents
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The designer-built controls exist only after InitializeComponent, so the style and
    ''' default-section setup runs after it, in this order, before any click handler can fire.
    ''' </summary>
    Public Sub New()
        MyBase.New

        'This call is required by the Windows Form Designer.
        Me.InitializeComponent

        'Add any initialization after the InitializeComponent() call
        Me.SetupStyles
        Me.SetupDefaultSection
    End Sub

#Region " Controls "
#End Region

#Region " Private Data Members "
    ''' <summary>
    ''' Formatted once per form instance, so the year is the one current when the form was
    ''' constructed.
    ''' </summary>
    Private COPYRIGHT As String = String.Format("Copyright © 2003-{0} by Infragistics, Inc.", DateTime.Now.Year.ToString)
    ''' <summary>
    ''' Used with TrimEnd, which strips any trailing run of the characters b, i and n in any order,
    ''' not the exact word; for example "C:\App\bin" becomes "C:\App\", so appending
    ''' "Resources\image.jpg" gives "C:\App\Resources\image.jpg".
    ''' </summary>
    Private ReadOnly _binSuffix As Char() = {"b"C, "i"C, "n"C}
#End Region

#Region " Properties "
    ''' <summary>
    ''' Combines documentFileNameRoot with an extension for the current export format; for example a
    ''' root of "Gallery" with PDF gives "Gallery.pdf".
    ''' </summary>
    Public ReadOnly Property ReportFileName As String
        Get
            Dim result As String

            Select Case exportFileFormat
                Case Global.Infragistics.Documents.Reports.Report.FileFormat.PDF
                    result = documentFileNameRoot + ".pdf"
                Case Global.Infragistics.Documents.Reports.Report.FileFormat.TXT
                    result = documentFileNameRoot + ".txt"
                Case Global.Infragistics.Documents.Reports.Report.FileFormat.XPS
                    result = documentFileNameRoot + ".xps"
                ' Any format other than PDF, TXT or XPS throws instead of returning a name, so a
                ' new format needs its own case here.
                Case Else
                    Throw New System.NotImplementedException("New Global.Infragistics.Documents.Reports.Report.FileFormat not implemented for property ReportFileName")
            End Select

            Return result
        End Get
    End Property
#End Region

#Region " Methods "
    ''' <summary>
    ''' The description text is added before the attachment, and the file is attached before
    ''' publishing so it is part of the published document.
    ''' </summary>
    Private Sub Attachments_Click(sender As Object, e As System.EventArgs) Handles Attachments.Click
        Me.SetupReportInfo(My.Resources.Resources.Attachments_Title)

        Me.AddContentToReport(My.Resources.Resources.Attachments_Content)

        ' The image file sits in the Resources folder next to the trimmed startup folder, as
        ' described for _binSuffix.
        Dim filename As String = Application.StartupPath.TrimEnd(_binSuffix) + "Resources\image.jpg"
        Dim name As String = "Image.jpg"
        Dim mimeType As String = "image/jpg"
        Dim description As String = My.Resources.Resources.Attachments_Description

        ' Attaches the image under the display name "Image.jpg" with a MIME type and description,
        ' independent of the name on disk.
        report.AttachFile(filename, name, mimeType, description)
        Me.PublishReport()
        Me.OpenReport()
    End Sub

    ''' <summary>
    ''' Loads the complete report definition from an XML file, with no SetupReportInfo call before
    ''' it.
    ''' </summary>
    Private Sub LoadXML_Click(sender As Object, e As System.EventArgs) Handles LoadXML.Click
        report.Load(Application.StartupPath.TrimEnd(_binSuffix) + "Resources\ReportXMLFile.xml")
        Me.PublishReport()
        Me.OpenReport()
    End Sub

    ''' <summary>
    ''' Builds one band with a repeating header and footer, a divider, and 24 numbered items of
    ''' varying length.
    ''' </summary>
    Private Sub Bands_Click(sender As Object, e As System.EventArgs) Handles Bands.Click
        Dim randomNumber As Random
        Dim band As Global.Infragistics.Documents.Reports.Report.Band.IBand
        Dim text As Global.Infragistics.Documents.Reports.Report.Text.IText
        Dim j As Integer = 1

        Me.SetupReportInfo(My.Resources.Resources.Bands_Title)
        text = section.AddText
            text.Style = DocumentExporterGallery.Infragistics.Guidance.Documents.Main.normalStyle
            text.Margins.Bottom = 5

        text.AddContent(My.Resources.Resources.Bands_Band)

        band = section.AddBand
            ' The band, its header and its footer each get a black 5-unit border and 5-unit
            ' padding.
            band.Borders = New Global.Infragistics.Documents.Reports.Report.Borders(Global.Infragistics.Documents.Reports.Graphics.Pens.Black, 5)
            band.Margins.Vertical = 5
            band.Paddings.All = 5
            band.Background = New Global.Infragistics.Documents.Reports.Report.Background(New Global.Infragistics.Documents.Reports.Graphics.Color(240, 240, 220))

            ' Repeat is set on both header and footer so they are repeated rather than drawn once.
            band.Header.Repeat = True
            band.Header.Borders = New Global.Infragistics.Documents.Reports.Report.Borders(Global.Infragistics.Documents.Reports.Graphics.Pens.Black, 5.0F)
            band.Header.Paddings.All = 5
            band.Header.Background = New Global.Infragistics.Documents.Reports.Report.Background(Global.Infragistics.Documents.Reports.Graphics.Brushes.LightSkyBlue)
        text = band.Header.AddText
            text.Style = DocumentExporterGallery.Infragistics.Guidance.Documents.Main.normalStyle

        text.AddContent(My.Resources.Resources.Bands_BandHeader)

            band.Footer.Repeat = True
            band.Footer.Borders = New Global.Infragistics.Documents.Reports.Report.Borders(Global.Infragistics.Documents.Reports.Graphics.Pens.Black, 5.0F)
            band.Footer.Paddings.All = 5
            band.Footer.Background = New Global.Infragistics.Documents.Reports.Report.Background(Global.Infragistics.Documents.Reports.Graphics.Brushes.LightSeaGreen)
        text = band.Footer.AddText
            text.Style = DocumentExporterGallery.Infragistics.Guidance.Documents.Main.normalStyle

        text.AddContent(My.Resources.Resources.Bands_BandFooter)

            ' The divider has a fixed 20-unit height and holds centred text in the blue style.
            band.Divider.Height = New Global.Infragistics.Documents.Reports.Report.FixedHeight(20)
            band.Divider.Inner = True
        text = band.Divider.AddText
            text.Style = DocumentExporterGallery.Infragistics.Guidance.Documents.Main.blueStyle
            text.Alignment = Global.Infragistics.Documents.Reports.Report.TextAlignment.Center

        text.AddContent(My.Resources.Resources.Bands_BandDivider)

        ' One Random instance serves the whole loop, so each item draws its own extra-line count
        ' from the same sequence.
        randomNumber = New Random

        ' j runs from 1 to 24, producing exactly 24 items, each numbered with a red subscript.
        Do While j <= 24
            text = band.AddText
                text.Style = DocumentExporterGallery.Infragistics.Guidance.Documents.Main.normalStyle
                text.Alignment.Horizontal = Global.Infragistics.Documents.Reports.Report.Alignment.Center
                text.Margins.All = 5


            text.AddContent(My.Resources.Resources.Shared_Item)
            text.AddContent(j.ToString + ". ", DocumentExporterGallery.Infragistics.Guidance.Documents.Main.redSubscriptStyle)
            text.AddContent(My.Resources.Resources.Shared_LoremIpsum1 + My.Resources.Resources.Shared_LoremIpsum2)

            Dim i As Integer = 0
            ' Next(5) returns 0 to 4, so each item gets up to four extra lines.
            Dim count As Integer = randomNumber.Next(5)
            Do While i < count
                i = i + 1
                text.AddLineBreak()
                text.AddContent(My.Resources.Resources.Shared_ExtraTextLine)
                text.AddContent(i.ToString, DocumentExporterGallery.Infragistics.Guidance.Documents.Main.redSubscriptStyle)
            Loop

            j = j + 1
        Loop

        Me.PublishReport()
        Me.OpenReport()
    End Sub

    ''' <summary>
    ''' Assigns the callback object before Load, so it is already in place when the file is read.
    ''' </summary>
    Private Sub Callback_Click(sender As Object, e As System.EventArgs) Handles Callback.Click
        Me.SetupReportInfo(My.Resources.Resources.Callback_Title)
        report.Callback = New CallbackExample

        report.Load(Application.StartupPath.TrimEnd(_binSuffix) + My.Resources.Resources.Callback_FileUrl)

        Me.PublishReport()
        Me.OpenReport()
    End Sub

    ''' <summary>
    ''' Draws on one canvas with both a System.Drawing Graphics and the canvas' own pen and brush
    ''' API, adds a hyperlink area, then ends the page.
    ''' </summary>
    Private Sub Canvas_Click(sender As Object, e As System.EventArgs) Handles Canvas.Click
        Dim canvas As Global.Infragistics.Documents.Reports.Report.ICanvas

        Me.SetupReportInfo(My.Resources.Resources.Canvas_Title)
        canvas = section.AddCanvas
            canvas.Borders = New Global.Infragistics.Documents.Reports.Report.Borders(Global.Infragistics.Documents.Reports.Graphics.Pens.Black, 5)
            canvas.Margins.Vertical = 5
            canvas.Paddings.All = 5
            canvas.Background = New Global.Infragistics.Documents.Reports.Report.Background(New Global.Infragistics.Documents.Reports.Graphics.SolidColorBrush(New Global.Infragistics.Documents.Reports.Graphics.Color(240, 240, 220)))

        ' The Using block disposes the Graphics object once the green square is drawn, before the
        ' canvas API is used again.
        Using g As System.Drawing.Graphics = canvas.CreateGraphics()
            g.DrawRectangle(Pens.Green, New System.Drawing.Rectangle(10, 10, 20, 20))
        End Using

        ' Everything between StartHyperlink and EndHyperlink belongs to the link; the area passed
        ' to AddHyperlinkArea matches the red rectangle drawn at 50, 50 with size 150 by 100.
        canvas.StartHyperlink(1, 0, 10)
            canvas.Pen = New Global.Infragistics.Documents.Reports.Graphics.Pen(Global.Infragistics.Documents.Reports.Graphics.Colors.Red, 5)
            canvas.Brush = New Global.Infragistics.Documents.Reports.Graphics.SolidColorBrush(New Global.Infragistics.Documents.Reports.Graphics.Color(255, 240, 240))
        canvas.DrawRectangle(50, 50, 150, 100, Global.Infragistics.Documents.Reports.Graphics.PaintMode.FillStroke)
        canvas.AddHyperlinkArea(50, 50, 150, 100)

        canvas.EndHyperlink()

            ' Pen and Brush stay set on the canvas until replaced, so each shape below uses
            ' whatever was assigned most recently before it.
            canvas.Font = New Global.Infragistics.Documents.Reports.Graphics.Font(My.Resources.Resources.Shared_FontName, 18, Global.Infragistics.Documents.Reports.Graphics.FontStyle.Italic)
            canvas.Brush = Global.Infragistics.Documents.Reports.Graphics.Brushes.BlueViolet
        canvas.DrawString(70, 90, My.Resources.Resources.Canvas_GoToPage2)

            canvas.Pen = New Global.Infragistics.Documents.Reports.Graphics.Pen(Global.Infragistics.Documents.Reports.Graphics.Colors.Green, 5)
        canvas.DrawLine(220, 50, 320, 150)

            canvas.Pen = New Global.Infragistics.Documents.Reports.Graphics.Pen(Global.Infragistics.Documents.Reports.Graphics.Colors.Blue, 5)
            canvas.Brush = New Global.Infragistics.Documents.Reports.Graphics.SolidColorBrush(New Global.Infragistics.Documents.Reports.Graphics.Color(240, 240, 255))
        canvas.DrawEllipse(340, 50, 150, 100, Global.Infragistics.Documents.Reports.Graphics.PaintMode.FillStroke)
            canvas.Pen = New Global.Infragistics.Documents.Reports.Graphics.Pen(Global.Infragistics.Documents.Reports.Graphics.Colors.DarkBlue, 5, Global.Infragistics.Documents.Reports.Graphics.DashStyle.DashDot)
            canvas.Brush = New Global.Infragistics.Documents.Reports.Graphics.LinearGradientBrush(Global.Infragistics.Documents.Reports.Graphics.Colors.Yellow, Global.Infragistics.Documents.Reports.Graphics.Colors.Green, 45)
        ' The rectangle and ellipse between StartShape and EndShape form one shape painted with
        ' the yellow-to-green gradient and the dash-dot pen; the two calls must stay paired.
        canvas.StartShape(Global.Infragistics.Documents.Reports.Graphics.PaintMode.FillStroke)
        canvas.FillRectangle(120, 200, 200, 200)
        canvas.DrawEllipse(220, 250, 200, 200)
        canvas.EndShape()

            canvas.Pen = New Global.Infragistics.Documents.Reports.Graphics.Pen(Global.Infragistics.Documents.Reports.Graphics.Colors.Red, 5, Global.Infragistics.Documents.Reports.Graphics.DashStyle.Dash)
            canvas.Brush = New Global.Infragistics.Documents.Reports.Graphics.HatchBrush(Global.Infragistics.Documents.Reports.Graphics.HatchStyle.BackwardDiagonal, Global.Infragistics.Documents.Reports.Graphics.Colors.Red, Global.Infragistics.Documents.Reports.Graphics.Colors.White)
        canvas.DrawRectangle(50, 500, 150, 100, Global.Infragistics.Documents.Reports.Graphics.PaintMode.FillStroke)

            canvas.Pen = New Global.Infragistics.Documents.Reports.Graphics.Pen(Global.Infragistics.Documents.Reports.Graphics.Colors.Green, 5, Global.Infragistics.Documents.Reports.Graphics.DashStyle.DashDot)
        canvas.DrawLine(220, 500, 320, 600)

            canvas.Pen = New Global.Infragistics.Documents.Reports.Graphics.Pen(Global.Infragistics.Documents.Reports.Graphics.Colors.Blue, 5, Global.Infragistics.Documents.Reports.Graphics.DashStyle.Dot)
            canvas.Brush = New Global.Infragistics.Documents.Reports.Graphics.HatchBrush(Global.Infragistics.Documents.Reports.Graphics.HatchStyle.Cross, Global.Infragistics.Documents.Reports.Graphics.Colors.Blue, Global.Infragistics.Documents.Reports.Graphics.Colors.White)
        canvas.DrawEllipse(340, 500, 150, 100, Global.Infragistics.Documents.Reports.Graphics.PaintMode.FillStroke)

        ' Adds a page break after the canvas, so anything added to the section later starts on a
        ' new page.
        section.AddPageBreak()

        Me.PublishReport()
        Me.OpenReport()
    End Sub

    ''' <summary>
    ''' Adds a container of filler text, then two conditional texts tied to that same container with
    ''' opposite flag values.
    ''' </summary>
    Private Sub Condition_Click(sender As Object, e As System.EventArgs) Handles Condition.Click
        Me.SetupReportInfo(My.Resources.Resources.Condition_Title)
        ' The container is named so it can be passed to both AddCondition calls below.
        Dim container As Global.Infragistics.Documents.Reports.Report.IContainer = section.AddContainer("Container1")
        Dim text As Global.Infragistics.Documents.Reports.Report.Text.IText = container.AddText
            text.Style = DocumentExporterGallery.Infragistics.Guidance.Documents.Main.normalStyle
            text.Margins.All = 5

        ' Repeats the two filler strings five times to give the container a large amount of text.
        For i As Integer = 0 To 4
            text.AddContent(My.Resources.Resources.Shared_LoremIpsum1 + My.Resources.Resources.Shared_LoremIpsum2)
        Next

        ' A False flag here and True in the second condition tie the two texts to opposite results
        ' of the check on the container.
        text = section.AddCondition(container, False).AddText
            text.Style = DocumentExporterGallery.Infragistics.Guidance.Documents.Main.normalStyle
            text.Margins.All = 5

        text.AddContent(My.Resources.Resources.Condition_Condition)
        text.AddContent("1", DocumentExporterGallery.Infragistics.Guidance.Documents.Main.redStyle)
        text.AddContent(My.Resources.Resources.Condition_DoesNotFit)

        text = section.AddCondition(container, True).AddText
            text.Style = DocumentExporterGallery.Infragistics.Guidance.Documents.Main.normalStyle
            text.Margins.All = 5
        text.AddContent(My.Resources.Resources.Condition_Condition)
        text.AddContent("2", DocumentExporterGallery.Infragistics.Guidance.Documents.Main.redSubscriptStyle)
        text.AddContent(My.Resources.Resources.Condition_DoesFit)

        Me.PublishReport()
        Me.OpenReport()
    End Sub

    ''' <summary>
    ''' Gives a named container a blue background, then fills it from a file under the Resources
    ''' folder.
    ''' </summary>
    Private Sub ContainerReport_Click(sender As Object, e As System.EventArgs) Handles ContainerReport.Click
        Me.SetupReportInfo(My.Resources.Resources.Container_Title)
        Dim container As Global.Infragistics.Documents.Reports.Report.IContainer = section.AddContainer("Container1")
            container.Background = New Global.Infragistics.Documents.Reports.Report.Background(Global.Infragistics.Documents.Reports.Graphics.Colors.Blue)

        ' The file path is the trimmed startup folder plus a path taken from resources, as
        ' described for _binSuffix.
        container.Load(Application.StartupPath.TrimEnd(_binSuffix) + My.Resources.Resources.Container_FileUrl)

        Me.PublishReport()
        Me.OpenReport()
    End Sub

    ''' <summary>
    ''' Adds a heading and a separately named container for each of HTML, RTF and TXT, filled by the
    ''' matching converter class from a stream.
    ''' </summary>
    Private Sub Converters_Click(sender As Object, e As System.EventArgs) Handles Converters.Click
        Me.SetupReportInfo(My.Resources.Resources.Converters_Title)
        Dim text As Global.Infragistics.Documents.Reports.Report.Text.IText = section.AddText
            text.Style = DocumentExporterGallery.Infragistics.Guidance.Documents.Main.normalStyle
            text.Margins.Bottom = 5
        text.AddContent("HTML")

        Dim container As Global.Infragistics.Documents.Reports.Report.IContainer = section.AddContainer("Container1")
        ' This path is built from Application.StartupPath, going up one folder to Resources, so
        ' the working directory does not change which file is opened.
        Dim input As New FileStream(Path.Combine(Application.StartupPath, "../Resources/" + My.Resources.Resources.Converters_HTMLUrl), FileMode.Open, FileAccess.Read)
        ' Each converter reads the whole stream into the container during Load, so the stream is
        ' closed right after that call.
        Dim example As New HTMLExample
        example.Load(container, input)
        input.Close()

        text = section.AddText
            text.Style = DocumentExporterGallery.Infragistics.Guidance.Documents.Main.normalStyle
            text.Margins.Top = 15
            text.Margins.Bottom = 5
        text.AddContent("RTF")

        ' Each container gets a distinct name: Container1, Container2 and Container3.
        container = section.AddContainer("Container2")
        input = New FileStream(Path.Combine(Application.StartupPath, "../Resources/" + My.Resources.Resources.Converters_RTFUrl), FileMode.Open, FileAccess.Read)
        Dim rtfExample As New RTFExample
        rtfExample.Load(container, input)
        input.Close()

        text = section.AddText
            text.Style = DocumentExporterGallery.Infragistics.Guidance.Documents.Main.normalStyle
            text.Margins.Top = 15
            text.Margins.Bottom = 5
        text.AddContent("TXT")

        container = section.AddContainer("Container3")
        input = New FileStream(Path.Combine(Application.StartupPath, "../Resources/" + My.Resources.Resources.Converters_TXTUrl), FileMode.Open, FileAccess.Read)
        Dim txtExample As New TXTExample
        txtExample.Load(container, input)
        input.Close()

        Me.PublishReport()
        Me.OpenReport()
    End Sub

    ''' <summary>
    ''' Adds two custom name/value entries to the report info before the body text, then publishes.
    ''' </summary>
    Private Sub CustomProperties_Click(sender As Object, e As System.EventArgs) Handles CustomProperties.Click
        Me.SetupReportInfo(My.Resources.Resources.CustomProperties_Title)
        report.Info.AddProperty("Name", "John")
        report.Info.AddProperty("ID", "203-897-349-8723")

        Me.AddContentToReport(My.Resources.Resources.CustomProperties_Description)

        Me.PublishReport()
        Me.OpenReport()
    End Sub

    Private Sub Encryption_Click(sender As Object, e As System.EventArgs) Handles Encryption.Click
    End Sub


    ''' <summary>
    ''' Routes the report's image data through a file buffer while adding 24 labelled copies of one
    ''' image.
    ''' </summary>
    Private Sub FileBuffer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileBuffer.Click
        Me.SetupReportInfo(My.Resources.Resources.FileBuffer_Title)
        ' "buffer.dat" is a relative path, so it resolves against the current working directory,
        ' not the startup folder.
        Dim buffer As Global.Infragistics.Documents.Reports.Utils.FileBuffer = New Global.Infragistics.Documents.Reports.Utils.FileBuffer("buffer.dat")
        ' The buffer is assigned to the report before any image is created or attached.
        report.FileBuffer = buffer

        ' Everything that uses the buffer, including publishing and opening, happens inside the
        ' Try, so the buffer is closed afterwards even if a step throws.
        Try
        Dim i As Integer = 1
        Do While i <= 24
            Dim text As Global.Infragistics.Documents.Reports.Report.Text.IText = section.AddText
            text.Style = DocumentExporterGallery.Infragistics.Guidance.Documents.Main.normalStyle
            text.Margins.Bottom = 10
            text.AddContent(My.Resources.Resources.Shared_Image + i.ToString)

            ' A new Image object is created from the same file on each pass, so the loop adds 24
            ' separate images.
            Dim image As Global.Infragistics.Documents.Reports.Graphics.Image = New Global.Infragistics.Documents.Reports.Graphics.Image(Application.StartupPath.TrimEnd(_binSuffix) + "Resources\image.jpg")
            ' Each image is attached to the shared buffer before it is added to the section.
            image.Attach(buffer)

            section.AddImage(image).Margins.Bottom = 25
            i += 1
        Loop

        Me.PublishReport()
        Me.OpenReport()
        Finally
        buffer.Close()
        End Try
    End Sub
#End Region
End Class
End Namespace
