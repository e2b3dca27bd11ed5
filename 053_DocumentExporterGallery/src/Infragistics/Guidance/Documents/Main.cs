/*
 * Windows Forms gallery that builds one sample document per button, using the Infragistics
 * Documents Reports API. Each click handler first calls SetupReportInfo, which swaps the shared
 * static report for a new Report with title, author and print settings and gives it a default
 * letter-size section in the static section field. The handler then adds content to that section,
 * usually styled with the static Style fields prepared once by SetupStyles. PublishReport writes
 * the report to a file name derived from documentFileNameRoot and exportFileFormat, and OpenReport
 * starts that file with the shell. A few handlers step off this path: LoadXML_Click skips the
 * reset, Printing_Click sends the report to a printer instead of opening it, and Thumbnails_Click
 * generates the pages itself before publishing.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Security.Cryptography.X509Certificates;
using System.Windows.Forms;

using Infragistics.Documents.Reports.Graphics;
using Infragistics.Documents.Reports.Report;
using Infragistics.Documents.Reports.Report.Band;
using Infragistics.Documents.Reports.Report.Flow;
using Infragistics.Documents.Reports.Report.Grid;
using Infragistics.Documents.Reports.Report.Index;
using Infragistics.Documents.Reports.Report.List;
using Infragistics.Documents.Reports.Report.Preferences.Printing;
using Infragistics.Documents.Reports.Report.Projection;
using Infragistics.Documents.Reports.Report.QuickList;
using Infragistics.Documents.Reports.Report.QuickTable;
using Infragistics.Documents.Reports.Report.QuickText;
using Infragistics.Documents.Reports.Report.Rotator;
using Infragistics.Documents.Reports.Report.Segment;
using Infragistics.Documents.Reports.Report.Section;
using Infragistics.Documents.Reports.Report.Shapes;
using Infragistics.Documents.Reports.Report.Table;
using Infragistics.Documents.Reports.Report.Text;
using Infragistics.Documents.Reports.Report.TOC;
using Infragistics.Documents.Reports.Report.Tree;
using Infragistics.Documents.Reports.Utils;

namespace Infragistics.Guidance.Documents
{
    public partial class Main : Form
    {
        #region Fields

        private string COPYRIGHT = string.Format("Copyright © 2003-{0} by Example Software Ltd.", DateTime.Now.Year.ToString());
        /// <summary>
        /// AUTHOR and CREATOR are fixed strings that SetupReportInfo copies into the Info block of
        /// every report it creates.
        /// </summary>
        private const string AUTHOR = "Example Software Ltd.";
        private const string CREATOR = "Infragistics Report Writer";
        /// <summary>
        /// Shared by every handler and helper. The initializer creates the first instance at type
        /// load, the constructor adds a default section to it, and SetupReportInfo replaces it on
        /// almost every click. Settings made on one instance, such as Callback, FileBuffer, custom
        /// properties, signature or viewer preferences, therefore do not carry over to the next
        /// demo.
        /// </summary>
        private static Report report = new Report();
        /// <summary>
        /// Base name of the output file; ReportFileName appends the extension, so the default PDF
        /// format yields "Document.pdf", resolved against the current working directory because no
        /// folder is added.
        /// </summary>
        private static string documentFileNameRoot = "Document";
        /// <summary>
        /// Passed to Publish and also picks the extension in ReportFileName. Only PDF, Text and XPS
        /// have a case there; any other FileFormat member makes ReportFileName throw, and that
        /// would surface from both PublishReport and OpenReport.
        /// </summary>
        private static FileFormat exportFileFormat = FileFormat.PDF;
        // Members for styles
        private static Style normalStyle;
        /// <summary>
        /// All style fields stay null until SetupStyles runs in the constructor; any handler that
        /// used them earlier would hand a null style to the library. This one renders the small red
        /// numbers after "Item", "Row" and "Cell" labels.
        /// </summary>
        private static Style redSubscriptStyle;
        private static Style blueStyle;
        private static Style redStyle;
        /// <summary>
        /// Bold 12-point black, used for the invoice company block, section labels and table header
        /// text.
        /// </summary>
        private static Style boldStyle;
        /// <summary>
        /// Used only by the invoice demo for the clickable web and mail addresses.
        /// </summary>
        private static Style blueUnderlineStyle;
        /// <summary>
        /// Twenty-point dark blue, used for titles in the Sections demo: the table of contents
        /// heading, header, footer, stationery, stand-alone page and index alphabet.
        /// </summary>
        private static Style blueLargeStyle;
        /// <summary>
        /// Sixteen-point black, used only for the TOC heading texts in Sections_Click.
        /// </summary>
        private static Style blackLargeStyle;
        /// <summary>
        /// Used only in TextButton_Click to show a second style within one paragraph.
        /// </summary>
        private static Style greenStyle;

        // Global Section
        private static ISection section;

        /// <summary>
        /// Passed to TrimEnd, which strips any trailing run of the characters b, i and n rather
        /// than the literal word. For a startup path such as C:\App\bin the result is C:\App\ with
        /// the backslash kept, so appending "Resources\\image.jpg" gives
        /// C:\App\Resources\image.jpg. Every resource path in this class relies on that trailing
        /// backslash being left in place.
        /// </summary>
        private readonly char[] _binSuffix = new char[] { 'b', 'i', 'n' };
        #endregion

        #region Constructors

        /// <summary>
        /// Builds the form and prepares shared state in an order that matters: the styles must
        /// exist before any handler calls AddContentToReport, and the default section is added to
        /// the report created by the static initializer so that section is never null before the
        /// first click.
        /// </summary>
        public Main()
        {
            // Creates the buttons and wires each Click event to the matching handler below; it
            // must run before the form is shown.
            this.InitializeComponent();

            // Setup our style objects
            this.SetupStyles();

            // Setup a section (page) by default
            this.SetupDefaultSection();
        }
        #endregion

        #region Properties

        /// <summary>
        /// Computed on every read from the two static fields, so PublishReport and OpenReport
        /// always agree on the same path as long as exportFileFormat is not changed between their
        /// calls.
        /// </summary>
        public string ReportFileName
        {
            get
            {
                // Each case appends the extension for its format to documentFileNameRoot, e.g.
                // Text gives "Document.txt".
                switch (exportFileFormat)
                {
                    case FileFormat.PDF:
                        return documentFileNameRoot + ".pdf";
                    case FileFormat.Text:
                        return documentFileNameRoot + ".txt";
                    case FileFormat.XPS:
                        return documentFileNameRoot + ".xps";
                }

                // Reached only for a FileFormat value with no case above; the message text comes
                // from the Strings resources.
                throw new NotImplementedException(Strings.NotImplementedError);
            }
        }

        #endregion

        #region Events

        /// <summary>
        /// Adds a short description text, attaches an image file from the Resources folder to the
        /// PDF, then publishes and opens it.
        /// </summary>
        private void Attachments_Click(object sender, EventArgs e)
        {
            
            // Called first so the attachment lands on a fresh report; a file attached before this
            // call would belong to the discarded instance.
            this.SetupReportInfo(Strings.Attachments_Title);
            AddContentToReport(Strings.Attachments_Content);

            // Prepare the sample image
            // NOTE: RootDirectory may have the .bin suffix, so we'll remove it.
            string file = Application.StartupPath.TrimEnd(_binSuffix) + "Resources\\image.jpg";
            // Name under which the attachment is stored in the document, independent of the name
            // of the source file on disk.
            string attachmentFileName = "Image.jpg";
            string attachmentMimeType = "image/jpg";
            string attachmentDescription = Strings.Attachments_Description;

            // Arguments are the source path, the stored name, the MIME type and a description; the
            // file is read from the path built above, which depends on the startup path trimming
            // described at _binSuffix.
            report.AttachFile(file, attachmentFileName, attachmentMimeType, attachmentDescription);

            // Publishing the report also writes the attachment. We can generate this report
            // at runtime, but for this example we'll use a file created at design-time
            this.PublishReport();
            // OpenReport reports a failure to launch in a message box instead of throwing, so the
            // click handler returns normally either way.
            this.OpenReport();
        }

        /// <summary>
        /// Unlike the other handlers, this does not call SetupReportInfo, so the XML is loaded into
        /// whichever Report instance is current: the one from the constructor or the one left by
        /// the last demo.
        /// </summary>
        private void LoadXML_Click(object sender, EventArgs e)
        {
            // Load an existing XML
            // NOTE: RootDirectory may have the .bin suffix, so we'll remove it.
            report.Load(Application.StartupPath.TrimEnd(_binSuffix) + "Resources\\ReportXMLFile.xml");

            // Publishes under the same file name as every other demo, so the output of the
            // previous click is written over.
            this.PublishReport();
            this.OpenReport();
        }

        /// <summary>
        /// Builds a band with repeating header and footer, an inner divider and 24 text items of
        /// random length, enough to run across several pages.
        /// </summary>
        private void Bands_Click(object sender, EventArgs e)
        {
            this.SetupReportInfo(Strings.Bands_Title);

            // add general text
            IText text = section.AddText();
            text.Style = normalStyle;
            // Five units of space keep the introductory line apart from the band border below it.
            text.Margins.Bottom = 5;
            text.AddContent(Strings.Bands_Band);

            // add a band
            IBand band = section.AddBand();
            // Black border 5 units wide; header and footer below use the same border so the three
            // parts line up.
            band.Borders = new Borders(Pens.Black, 5);
            band.Margins.Vertical = 5;
            band.Paddings.All = 5;
            // Light beige, RGB 240,240,220, the background color most demos in this class use for
            // their main container.
            band.Background = new Background(new Color(240, 240, 220));

            // customize header
            band.Header.Repeat = true;
            // Header and footer get their own borders, paddings and backgrounds (sky blue and sea
            // green) so they stand apart from the beige band body.
            band.Header.Borders = new Borders(Pens.Black, 5);
            band.Header.Paddings.All = 5;
            band.Header.Background = new Background(Brushes.LightSkyBlue);

            // add text to header
            text = band.Header.AddText();
            text.Style = normalStyle;
            text.AddContent(Strings.Bands_BandHeader);

            // customize footer
            band.Footer.Repeat = true;
            band.Footer.Borders = new Borders(Pens.Black, 5);
            band.Footer.Paddings.All = 5;
            band.Footer.Background = new Background(Brushes.LightSeaGreen);

            // add text to footer
            text = band.Footer.AddText();
            text.Style = normalStyle;
            text.AddContent(Strings.Bands_BandFooter);

            // customize divider
            band.Divider.Height = new FixedHeight(20);
            // Marks the divider as inner, in contrast with the header and footer set up above.
            band.Divider.Inner = true;

            // add text to divider
            text = band.Divider.AddText();
            text.Style = blueStyle;
            text.Alignment = TextAlignment.Center;
            // Divider text is centered and blue so it can be told apart from item text.
            text.AddContent(Strings.Bands_BandDivider);

            // add content
            Random rnd = new Random();
            // Runs for i = 1 to 24, giving 24 items numbered with the red subscript style.
            for (int i = 1; i < 25; i++)
            {
                text = band.AddText();
                text.Style = normalStyle;
                text.Alignment.Horizontal = Alignment.Justify;
                text.Margins.All = 5;
                text.AddContent(Strings.Shared_Item);
                text.AddContent(i.ToString(), redSubscriptStyle);
                text.AddContent(Strings.Shared_LoremIpsum1 + Strings.Shared_LoremIpsum2);

                // j counts the extra lines already added for this item.
                int j = 0;
                // Next(5) returns 0 to 4, so each item gets between zero and four extra lines; the
                // Random is seeded from the clock, so page breaks move from one run to the next.
                int randomNum = rnd.Next(5);
                // Pre-increment makes the printed suffixes run 1..randomNum, e.g. randomNum 3 adds
                // lines marked 1, 2 and 3.
                while (j < randomNum)
                {
                    ++j;
                    text.AddLineBreak();
                    text.AddContent(Strings.Shared_ExtraTextLine);
                    text.AddContent(j.ToString(), redSubscriptStyle);
                }
            }

            this.PublishReport();
            this.OpenReport();
        }

        /// <summary>
        /// Loads a report definition from XML after installing a callback object, so resources
        /// named in the XML are fetched through that object.
        /// </summary>
        private void Callback_Click(object sender, EventArgs e)
        {
            this.SetupReportInfo(Strings.Callback_Title);

            // Here we create a new instance of a report callback class
            // and set it as a callback for the report
            report.Callback = new CallbackExample();

            // Load the XML which references the resource which will be
            // retrieved through the callback
            // NOTE: RootDirectory may have the .bin suffix, so we'll remove it.
            report.Load(Application.StartupPath.TrimEnd(_binSuffix) + Strings.Callback_FileUrl);

            // Publishes the content produced by the XML load; the default section added by
            // SetupReportInfo remains part of the report alongside it.
            this.PublishReport();
            this.OpenReport();
        }

        /// <summary>
        /// Draws on a canvas twice over: first through a System.Drawing Graphics obtained from the
        /// canvas, then through the canvas's own pen, brush and shape calls, including one
        /// clickable rectangle.
        /// </summary>
        private void Canvas_Click(object sender, EventArgs e)
        {
            this.SetupReportInfo(Strings.Canvas_Title);

            // Add the canvas to the section
            ICanvas canvas = section.AddCanvas();
            // Canvas frame follows the same 5-unit black border, 5-unit margins and beige fill
            // used by the band and flow demos.
            canvas.Borders = new Borders(Pens.Black, 5);
            canvas.Margins.Vertical = 5;
            canvas.Paddings.All = 5;
            canvas.Background = new Background(new SolidColorBrush(new Color(240, 240, 220)));

            // The Graphics object is disposed by the using block as soon as the green 20 by 20
            // square at 10,10 is drawn; the canvas methods that follow do not use it.
            using (System.Drawing.Graphics g = canvas.CreateGraphics())
                g.DrawRectangle(System.Drawing.Pens.Green, new System.Drawing.Rectangle(10, 10, 20, 20));

            // Everything between StartHyperlink and EndHyperlink belongs to one link; the numeric
            // arguments are passed through as written.
            canvas.StartHyperlink(1, 0.0f, 10.0f);
            // Pen and Brush are canvas state: each Draw call uses whichever pen and brush were set
            // last, so every shape below first sets its own pair.
            canvas.Pen = new Pen(Colors.Red, 5);
            canvas.Brush = new SolidColorBrush(new Color(255, 240, 240));
            // Outline and fill at x 50, y 50, 175 wide and 100 high; PenBrush paints both.
            canvas.DrawRectangle(50.0f, 50.0f, 175.0f, 100.0f, PaintMode.PenBrush);
            // The clickable area uses exactly the rectangle's coordinates, so the link covers the
            // drawn box and nothing else.
            canvas.AddHyperlinkArea(50.0f, 50.0f, 175.0f, 100.0f);
            canvas.EndHyperlink();
            // Italic 18-point font for the label drawn inside the rectangle at 70,90.
            canvas.Font = new Font(Strings.Shared_FontName, 18, Infragistics.Documents.Reports.Graphics.FontStyle.Italic);
            canvas.Brush = Brushes.BlueViolet;
            canvas.DrawString(70.0f, 90.0f, Strings.Canvas_GoToPage2);

            canvas.Pen = new Pen(Colors.Green, 5);
            // Only the pen is used for a line, so the pink brush left from the rectangle has no
            // effect here.
            canvas.DrawLine(220.0f, 50.0f, 320.0f, 150.0f);

            canvas.Pen = new Pen(Colors.Blue, 5);
            canvas.Brush = new SolidColorBrush(new Color(240, 240, 255));
            // Blue ellipse 150 by 100 placed at x 340, to the right of the line.
            canvas.DrawEllipse(340.0f, 50.0f, 150.0f, 100.0f, PaintMode.PenBrush);

            canvas.Pen = new Pen(Colors.DarkBlue, 5, DashStyle.Dash);
            canvas.Brush = new LinearGradientBrush(Colors.Yellow, Colors.Green, 45);
            // Rectangle and ellipse drawn between StartShape and EndShape are painted as one
            // figure with the dashed pen and the 45-degree yellow-to-green gradient.
            canvas.StartShape(PaintMode.PenBrush);
            canvas.FillRectangle(120.0f, 200.0f, 200.0f, 200.0f);
            canvas.DrawEllipse(220.0f, 250.0f, 200.0f, 200.0f);
            canvas.EndShape();

            canvas.Pen = new Pen(Colors.Red, 5, DashStyle.Dot);
            // Hatch fill in red on white; the pen is dotted for contrast with the dashed shape
            // above.
            canvas.Brush = new HatchBrush(HatchStyle.DiagonalCross, Colors.Red, Colors.White);
            // The second row of shapes, from y 500, repeats the first row's layout with dashed,
            // dotted and hatched variants.
            canvas.DrawRectangle(50, 500, 150, 100, PaintMode.PenBrush);

            canvas.Pen = new Pen(Colors.Green, 5, DashStyle.Dash);
            canvas.DrawLine(220, 500, 320, 600);

            canvas.Pen = new Pen(Colors.Blue, 5, DashStyle.Solid);
            canvas.Brush = new HatchBrush(HatchStyle.DiagonalBrick, Colors.Blue, Colors.White);
            // Blue on white brick hatch, matching the blue ellipse in the first row.
            canvas.DrawEllipse(340, 500, 150, 100, PaintMode.PenBrush);

            // Add page break
            section.AddPageBreak();

            // Publish & Open new document
            this.PublishReport();
            // By this point a page break follows the canvas, so the published document has a page
            // after the drawing.
            this.OpenReport();
        }

        /// <summary>
        /// Shows conditional content: one of two replacement texts is placed depending on whether
        /// the named container fits on the current page.
        /// </summary>
        private void Condition_Click(object sender, EventArgs e)
        {
            this.SetupReportInfo(Strings.Condition_Title);

            // Add the original container
            IContainer container = section.AddContainer("Container1");

            // Add some content to the original container
            IText text = container.AddText();
            // Five units of margin on every side of the long paragraph.
            text.Style = normalStyle;
            text.Margins.All = 5;

            // Five copies of the two lorem ipsum strings make the container long; whether it fits
            // therefore depends on the page size and margins set by SetupDefaultSection.
            for (int i = 0; i < 5; i++)
            {
                text.AddContent(Strings.Shared_LoremIpsum1 + Strings.Shared_LoremIpsum2);
            }

            // Add the content shown if the original container does not fit on the page
            text = section.AddCondition(container, false).AddText();
            // Both condition texts use the same style and margins as the container text so only
            // the marker number sets them apart.
            text.Style = normalStyle;
            text.Margins.All = 5;
            text.AddContent(Strings.Condition_Condition);
            // The "1" marks the not-fits branch and the "2" below marks the fits branch.
            text.AddContent("1", redStyle);
            text.AddContent(Strings.Condition_DoesNotFit);

            // Add the content shown if the original container does fit on the page
            // It dosn't matter if you don't add anything in this condition because
            // by default the container will be added to the page
            text = section.AddCondition(container, true).AddText();
            text.Style = normalStyle;
            text.Margins.All = 5;
            text.AddContent(Strings.Condition_Condition);
            text.AddContent("2", redSubscriptStyle);
            text.AddContent(Strings.Condition_DoesFit);

            this.PublishReport();
            this.OpenReport();
        }

        /// <summary>
        /// Adds an empty named container and fills it from an XML file in the Resources folder.
        /// </summary>
        private void ContainerReport_Click(object sender, EventArgs e)
        {
            this.SetupReportInfo(Strings.Container_Title);

            // Add an empty container
            IContainer container = section.AddContainer("Container1");
            // Blue background set before Load; whether the loaded XML changes it is up to that
            // file.
            container.Background = new Background(Colors.Blue);

            // Load the container from an XML file
            // NOTE: RootDirectory may have the .bin suffix, so we'll remove it.
            container.Load(Application.StartupPath.TrimEnd(_binSuffix) + Strings.Container_FileUrl);

            this.PublishReport();
            this.OpenReport();
        }

        /// <summary>
        /// Reads HTML, RTF and plain-text files from Resources and loads each into its own
        /// container through helper classes, each preceded by a small title.
        /// </summary>
        private void Converters_Click(object sender, EventArgs e)
        {
            this.SetupReportInfo(Strings.Converters_Title);
            // Shared begin
            string htmlFile = Application.StartupPath.TrimEnd(_binSuffix) + Strings.Converters_HTMLUrl;
            // All three paths share the startup-path trimming described at _binSuffix; the
            // relative parts come from the Strings resources.
            string rtfFile = Application.StartupPath.TrimEnd(_binSuffix) + Strings.Converters_RTFUrl;
            string textFile = Application.StartupPath.TrimEnd(_binSuffix) + Strings.Converters_TXTUrl;

            // HTML content
            IText htmlTitle = section.AddText();
            // Title text for the HTML block; the RTF and TXT titles below add a 15-unit top margin
            // to separate them from the previous block.
            htmlTitle.Style = normalStyle;
            htmlTitle.Margins.Bottom = 5;
            htmlTitle.AddContent("HTML");

            // The three containers get distinct names, Container1 to Container3.
            IContainer htmlContainer = section.AddContainer("Container1");

            // Opened read-only and handed with its target container to the loader; the stream is
            // closed right after Load returns.
            FileStream htmlFileStream = new FileStream(htmlFile, FileMode.Open, FileAccess.Read);
            HTMLExample html = new HTMLExample();
            html.Load(htmlContainer, htmlFileStream);
            htmlFileStream.Close();

            // RTF content
            IText rtfTitle = section.AddText();
            rtfTitle.Style = normalStyle;
            rtfTitle.Margins.Top = 15;
            rtfTitle.Margins.Bottom = 5;
            rtfTitle.AddContent("RTF");

            IContainer rtfContainer = section.AddContainer("Container2");

            // Same open, load, close order as the HTML block, with the RTF loader.
            FileStream rtfFileStream = new FileStream(rtfFile, FileMode.Open, FileAccess.Read);
            RTFExample rtf = new RTFExample();
            rtf.Load(rtfContainer, rtfFileStream);
            rtfFileStream.Close();

            // TXT content
            IText textTitle = section.AddText();
            textTitle.Style = normalStyle;
            textTitle.Margins.Top = 15;
            textTitle.Margins.Bottom = 5;
            textTitle.AddContent("TXT");

            IContainer textContainer = section.AddContainer("Container3");

            // Same again for the plain-text file.
            FileStream textFileStream = new FileStream(textFile, FileMode.Open, FileAccess.Read);
            TXTExample txt = new TXTExample();
            txt.Load(textContainer, textFileStream);
            textFileStream.Close();

            this.PublishReport();
            this.OpenReport();
        }

        /// <summary>
        /// Adds two custom name/value pairs to the document information block, then a line of
        /// description.
        /// </summary>
        private void CustomProperties_Click(object sender, EventArgs e)
        {
            this.SetupReportInfo(Strings.CustomProperties_Title);

            // Add custom properties
            report.Info.AddProperty("Name", "John");
            // Both values are written as literal strings into report.Info; they are added after
            // SetupReportInfo so they belong to the new report.
            report.Info.AddProperty("ID", "203-897-349-8723");

            AddContentToReport(Strings.CustomProperties_Description);

            this.PublishReport();
            this.OpenReport();
        }

        private void Encryption_Click(object sender, EventArgs e)
        {
        }

        /// <summary>
        /// Routes image data through a file buffer named buffer.dat: 24 headings, each followed by
        /// a copy of the same image attached to that buffer.
        /// </summary>
        private void FileBuffer_Click(object sender, EventArgs e)
        {
            this.SetupReportInfo(Strings.FileBuffer_Title);

            // The buffer file name has no folder, so it is created relative to the current working
            // directory.
            FileBuffer buffer = new FileBuffer("buffer.dat");
            // Assigned before any image is created so every image below can be attached to the
            // same buffer the report uses.
            report.FileBuffer = buffer;

            // The try/finally closes the buffer even when adding content or publishing throws;
            // OpenReport already catches its own errors.
            try
            {
                // Runs for i = 1 to 24, one heading and one image each.
                for (int i = 1; i < 25; i++)
                {
                    IText text = section.AddText();
                    text.Style = normalStyle;
                    text.Margins.Bottom = 10;
                    text.AddContent(Strings.Shared_Image + " " + i.ToString());

                    // A new Image object is created on every pass, each read from the same
                    // Resources file.
                    Infragistics.Documents.Reports.Graphics.Image image = new Infragistics.Documents.Reports.Graphics.Image(Application.StartupPath.TrimEnd(_binSuffix) + "Resources\\image.jpg");
                    // Attach is called before the image is added to the section.
                    image.Attach(buffer);

                    IImage img = section.AddImage(image);
                    // 25 units of space below each image separate it from the next heading.
                    img.Margins.Bottom = 25;
                }

                this.PublishReport();
                this.OpenReport();
            }
            finally
            {
                // Runs only after PublishReport and OpenReport, so the buffer stays open for as
                // long as the report is being written.
                buffer.Close();
            }
        }

        /// <summary>
        /// Lays out text as flows in two ways: a two-column flow in which 19 paragraphs pour from
        /// one column to the next, and a one-column flow whose narrow items sit side by side.
        /// </summary>
        private void Flow_Click(object sender, EventArgs e)
        {
            this.SetupReportInfo(Strings.Flow_Title);

            // by columns
            IText title = section.AddText();
            title.Style = normalStyle;
            title.Margins.Bottom = 5;
            title.AddContent(Strings.Flow_ByColumns);

            IFlow flow = section.AddFlow();
            flow.Borders = new Borders(Pens.Black, 5);
            flow.Margins.Vertical = 5;
            flow.Paddings.All = 5;
            flow.Background = new Background(new Color(240, 240, 220));

            IFlowColumn column1 = flow.AddColumn();
            // Relative widths 40 and 60 add up to 100, splitting the flow 40/60; the right border
            // on the first column draws the separator line.
            column1.Width = new RelativeWidth(40.0f);
            column1.Borders.Right = new Border(Pens.Black);
            // Padding on the inner side of each column (right of the first, left of the second)
            // keeps text off the separator.
            column1.Paddings.Right = 5;

            IFlowColumn column2 = flow.AddColumn();
            column2.Width = new RelativeWidth(60.0f);
            column2.Paddings.Left = 5;

            // i runs 1 to 19, and each number is printed in red before the paragraph.
            for (int i = 1; i < 20; i++)
            {
                IText text = flow.AddText();
                text.Style = normalStyle;
                text.Alignment.Horizontal = Alignment.Justify;
                text.Margins.All = 5;
                text.AddContent(i.ToString(), redStyle);
                text.AddContent(Strings.Shared_LoremIpsum1 + Strings.Shared_LoremIpsum2);
            }

            // by rows
            IText title2 = section.AddText();
            title2.Style = normalStyle;
            title2.Margins.Vertical = 5;
            title2.AddContent(Strings.Flow_ByRows);

            // The local flow variable is reused for the second flow; the first one is already
            // attached to the section.
            flow = section.AddFlow();
            flow.Borders = new Borders(Pens.Black, 5);
            flow.Margins.Vertical = 5;
            flow.Paddings.All = 5;
            flow.Background = new Background(new Color(240, 240, 220));
            // Justify alignment on the flow itself spreads the items across each row.
            flow.Alignment.Horizontal = Alignment.Justify;

            for (int i = 1; i < 15; i++)
            {
                IText text = flow.AddText();
                text.Style = normalStyle;
                // Each item takes 30 percent of the width, so at most three fit in a row (3 times
                // 30 = 90, a fourth would need 120).
                text.Width = new RelativeWidth(30.0f);
                text.Margins.All = 5;
                text.AddContent(i.ToString(), redStyle);
                text.AddContent(Strings.Shared_LoremIpsum1);
            }

            this.PublishReport();
            this.OpenReport();
        }

        /// <summary>
        /// Writes two paragraphs in a style whose font is marked to be embedded and subset into the
        /// output.
        /// </summary>
        private void FontEmbedding_Click(object sender, EventArgs e)
        {
            this.SetupReportInfo(Strings.FontEmbedding_Title);

            // Setup new style with a font object that embeds the font (subsets it too)
            Style style = new Style(new Font(Strings.Shared_FontName, 14), Brushes.Black);
            // Embed and Subset are set on the Font inside this Style, so only text written with
            // this style is affected; normalStyle and the page numbering keep their own font
            // settings.
            style.Font.Preferences.Embed = true;
            style.Font.Preferences.Subset = true;

            // Add content with this font
            AddContentToReport(Strings.FontEmbedding_ContentHeader, style);
            AddContentToReport(Strings.FontEmbedding_ContentDescription, style);

            this.PublishReport();
            this.OpenReport();
        }

        /// <summary>
        /// Builds a five-column grid with spanning cells, header, footer and divider, then ten more
        /// rows of random height.
        /// </summary>
        private void Grid_Click(object sender, EventArgs e)
        {
            this.SetupReportInfo(Strings.Grid_Title);

            // add general text
            IText text = section.AddText();
            text.Style = normalStyle;
            text.Margins.Bottom = 5;
            text.AddContent(Strings.Grid_Grid);

            // add a grid
            IGrid grid = section.AddGrid();
            grid.Background = new Background(new Color(240, 240, 220));
            grid.Borders = new Borders(Pens.Black);
            grid.Margins.Top = 5;
            grid.Margins.Bottom = 5;
            // Column widths: relative 20, a fixed 100 units, then relative 20, 30 and 30; the
            // fixed column keeps its width while the other four share what is left.
            grid.AddColumn().Width = new RelativeWidth(20.0f);
            grid.AddColumn().Width = new FixedWidth(100.0f);
            grid.AddColumn().Width = new RelativeWidth(20.0f);
            grid.AddColumn().Width = new RelativeWidth(30.0f);
            grid.AddColumn().Width = new RelativeWidth(30.0f);

            // customize header
            IGridHeader header = grid.Header;
            // Fixed 35-unit header height; Repeat is switched on for header and footer alike.
            header.Height = new FixedHeight(35.0f);
            header.Repeat = true;

            // add cell to header
            IGridCell hcell = header.AddCell();
            // ColSpan 5 spans all five columns defined above, so the header cell runs across the
            // whole grid; the footer and divider cells below do the same.
            hcell.ColSpan = 5;
            hcell.Alignment.Vertical = Alignment.Middle;
            hcell.Borders = new Borders(Pens.Black);
            hcell.Background = new Background(new Color(220, 240, 240));

            // add text to cell
            text = hcell.AddText();
            text.Style = normalStyle;
            text.Alignment = TextAlignment.Center;
            text.AddContent(Strings.Grid_GridHeader);

            // customize footer
            IGridFooter footer = grid.Footer;
            footer.Height = new FixedHeight(35.0f);
            footer.Repeat = true;

            // add cell to footer
            IGridCell fcell = footer.AddCell();
            fcell.ColSpan = 5;
            fcell.Alignment.Vertical = Alignment.Middle;
            fcell.Borders = new Borders(Pens.Black);
            fcell.Background = new Background(new Color(220, 220, 240));

            // add text to cell
            text = fcell.AddText();
            text.Style = normalStyle;
            text.Alignment = TextAlignment.Center;
            text.AddContent(Strings.Grid_GridFooter);

            // customize divider
            IGridDivider divider = grid.Divider;
            divider.Height = new FixedHeight(20.0f);
            // Divider is fixed at 20 units high and marked inner, like the band divider.
            divider.Inner = true;

            // add cell to divider
            IGridCell dcell = divider.AddCell();
            dcell.ColSpan = 5;
            dcell.Alignment.Vertical = Alignment.Middle;
            dcell.Borders = new Borders(Pens.Black);
            dcell.Background = new Background(Brushes.White);

            // add text to cell
            text = dcell.AddText();
            text.Style = normalStyle;
            text.Alignment = TextAlignment.Center;
            text.AddContent(Strings.Grid_GridDivider);

            // add row with cells
            IGridRow row = grid.AddRow();

            // Row 1 occupies all five columns: RowSpan 2 in column 1, RowSpan 4 in column 2,
            // RowSpan 2 in column 3 and a ColSpan 2 cell across columns 4 and 5.
            IGridCell cell = row.AddCell();
            cell.RowSpan = 2;
            cell.Alignment.Vertical = Alignment.Middle;
            cell.Borders = new Borders(Pens.Black);
            cell.Paddings.All = 5;

            text = cell.AddText();
            text.Style = normalStyle;
            text.AddContent(Strings.Grid_Row);
            text.AddContent("1", redSubscriptStyle);
            text.AddContent(Strings.Grid_Cell);
            text.AddContent("1", redSubscriptStyle);
            text.AddContent(Strings.Grid_Content);

            cell = row.AddCell();
            // RowSpan 4 keeps column 2 covered through row 4, which is why rows 2 to 4 each add
            // fewer cells.
            cell.RowSpan = 4;
            cell.Borders = new Borders(Pens.Black);
            cell.Paddings.All = 5;

            text = cell.AddText();
            text.Style = normalStyle;
            text.AddContent(Strings.Grid_Row);
            text.AddContent("1", redSubscriptStyle);
            text.AddContent(Strings.Grid_Cell);
            text.AddContent("2", redSubscriptStyle);
            text.AddContent(Strings.Grid_Content + " " + Strings.Shared_LoremIpsum1 +
                                                        Strings.Shared_LoremIpsum2);

            cell = row.AddCell();
            cell.RowSpan = 2;
            cell.Alignment.Vertical = Alignment.Middle;
            cell.Borders = new Borders(Pens.Black);
            cell.Paddings.All = 5;

            text = cell.AddText();
            text.Style = normalStyle;
            text.AddContent(Strings.Grid_Row);
            text.AddContent("1", redSubscriptStyle);
            text.AddContent(Strings.Grid_Cell);
            text.AddContent("3", redSubscriptStyle);
            text.AddContent(Strings.Grid_Content);

            cell = row.AddCell();
            // This ColSpan 2 cell fills columns 4 and 5, completing row 1 (1 + 1 + 1 + 2 = 5).
            cell.ColSpan = 2;
            cell.Alignment.Vertical = Alignment.Middle;
            cell.Borders = new Borders(Pens.Black);
            cell.Paddings.All = 5;

            text = cell.AddText();
            text.Style = normalStyle;
            text.AddContent(Strings.Grid_Row);
            text.AddContent("1", redSubscriptStyle);
            text.AddContent(Strings.Grid_Cell);
            text.AddContent("4", redSubscriptStyle);
            text.AddContent(Strings.Grid_Content);

            // Add second row
            row = grid.AddRow();

            // In row 2, columns 1 to 3 are still covered by the spans from row 1, so one ColSpan 2
            // cell fills the remaining columns 4 and 5.
            cell = row.AddCell();
            cell.ColSpan = 2;
            cell.Borders = new Borders(Pens.Black);
            cell.Paddings.All = 5;

            text = cell.AddText();
            text.Style = normalStyle;
            text.AddContent(Strings.Grid_Row);
            text.AddContent("2", redSubscriptStyle);
            text.AddContent(Strings.Grid_Cell);
            text.AddContent("1", redSubscriptStyle);
            text.AddContent(Strings.Grid_Content + " " + Strings.Shared_LoremIpsum1);

            // Add third row

            row = grid.AddRow();

            // Row 3 starts after the row-1 spans of columns 1 and 3 ended; column 2 is still
            // covered, so the cells here take column 1, columns 3 and 4 (ColSpan 2), and column 5.
            cell = row.AddCell();
            cell.Borders = new Borders(Pens.Black);
            cell.Paddings.All = 5;

            text = cell.AddText();
            text.Style = normalStyle;
            text.AddContent(Strings.Grid_Row);
            text.AddContent("3", redSubscriptStyle);
            text.AddContent(Strings.Grid_Cell);
            text.AddContent("1", redSubscriptStyle);
            text.AddContent(Strings.Grid_Content);

            cell = row.AddCell();
            cell.ColSpan = 2;
            cell.Borders = new Borders(Pens.Black);
            cell.Background = new Background(new Color(220, 240, 240));
            cell.Paddings.All = 5;

            text = cell.AddText();
            text.Style = normalStyle;
            text.AddContent(Strings.Grid_Row);
            text.AddContent("3", redSubscriptStyle);
            text.AddContent(Strings.Grid_Cell);
            text.AddContent("2", redSubscriptStyle);
            text.AddContent(Strings.Grid_Content);

            // The image is added to the same cell after its text; RelativeWidth 100 with KeepRatio
            // fills the cell width and scales the height in proportion.
            IImage image = cell.AddImage(new
              Infragistics.Documents.Reports.Graphics.Image(Application.StartupPath.TrimEnd(_binSuffix) + "Resources\\image.jpg"));
            image.Width = new RelativeWidth(100);
            image.KeepRatio = true;

            cell = row.AddCell();
            // RowSpan 2 keeps column 5 covered in row 4.
            cell.RowSpan = 2;
            cell.Alignment.Vertical = Alignment.Middle;
            cell.Borders = new Borders(Pens.Black);
            cell.Paddings.All = 5;

            text = cell.AddText();
            text.Style = normalStyle;
            text.AddContent(Strings.Grid_Row);
            text.AddContent("3", redSubscriptStyle);
            text.AddContent(Strings.Grid_Cell);
            text.AddContent("3", redSubscriptStyle);
            text.AddContent(Strings.Grid_Content);

            // Add fourth row

            row = grid.AddRow();

            // Row 4 has columns 2 and 5 covered from above, so its three single cells fill columns
            // 1, 3 and 4.
            cell = row.AddCell();
            cell.Borders = new Borders(Pens.Black);
            cell.Paddings.All = 5;

            text = cell.AddText();
            text.Style = normalStyle;
            text.AddContent(Strings.Grid_Row);
            text.AddContent("4", redSubscriptStyle);
            text.AddContent(Strings.Grid_Cell);
            text.AddContent("1", redSubscriptStyle);
            text.AddContent(Strings.Grid_Content);

            cell = row.AddCell();
            // Bottom alignment in two cells of row 4, unlike the middle alignment used elsewhere.
            cell.Alignment.Vertical = Alignment.Bottom;
            cell.Borders = new Borders(Pens.Black);
            cell.Paddings.All = 5;

            text = cell.AddText();
            text.Style = normalStyle;
            text.AddContent(Strings.Grid_Row);
            text.AddContent("4", redSubscriptStyle);
            text.AddContent(Strings.Grid_Cell);
            text.AddContent("2", redSubscriptStyle);
            text.AddContent(Strings.Grid_Content);

            cell = row.AddCell();
            cell.Alignment.Vertical = Alignment.Bottom;
            cell.Borders = new Borders(Pens.Black);
            cell.Paddings.All = 5;

            text = cell.AddText();
            text.Style = normalStyle;
            text.AddContent(Strings.Grid_Row);
            text.AddContent("4", redSubscriptStyle);
            text.AddContent(Strings.Grid_Cell);
            text.AddContent("3", redSubscriptStyle);
            text.AddContent(Strings.Grid_Content);

            // Seeded from the clock, so the extra lines and hence row heights differ each run.
            Random rnd = new Random();

            // Add more rows
            for (int i = 5; i < 15; i++)
            {
                // Rows 5 to 14, ten in all; each is one single cell plus one ColSpan 4 cell, 1 + 4
                // = 5 columns.
                row = grid.AddRow();

                cell = row.AddCell();
                cell.Borders = new Borders(Pens.Black);
                cell.Alignment.Vertical = Alignment.Middle;
                cell.Paddings.All = 5;

                text = cell.AddText();
                text.Style = normalStyle;
                text.AddContent(Strings.Grid_Row);
                text.AddContent(i.ToString(), redSubscriptStyle);
                text.AddContent(Strings.Grid_Cell);
                text.AddContent("1", redSubscriptStyle);
                text.AddContent(Strings.Grid_Content);

                cell = row.AddCell();
                cell.ColSpan = 4;
                cell.Borders = new Borders(Pens.Black);
                cell.Alignment.Vertical = Alignment.Middle;
                cell.Paddings.All = 5;

                text = cell.AddText();
                text.Style = normalStyle;
                text.Margins.Bottom = 5;
                text.AddContent(Strings.Grid_Row);
                text.AddContent(i.ToString(), redSubscriptStyle);
                text.AddContent(Strings.Grid_Cell);
                text.AddContent("2", redSubscriptStyle);
                text.AddContent(Strings.Grid_Content + " " + Strings.Shared_LoremIpsum1 +
                                                            Strings.Shared_LoremIpsum2);

                int j = 0;
                // Next(5) yields 0 to 4 extra lines; with j pre-incremented the suffixes run
                // 1..rem.
                int rem = rnd.Next(5);
                while (j < rem)
                {
                    ++j;
                    text.AddLineBreak();
                    text.AddContent(Strings.Shared_ExtraTextLine);
                    text.AddContent(j.ToString(), redSubscriptStyle);
                }
            }

            this.PublishReport();
            this.OpenReport();
        }

        /// <summary>
        /// Shows two groups with the same pair of fixed-width paragraphs: one with the default
        /// layout, one with Layout set to Horizontal.
        /// </summary>
        private void Grouping_Click(object sender, EventArgs e)
        {
            this.SetupReportInfo(Strings.Grouping_Title);

            // by columns
            IText text = section.AddText();
            text.Style = normalStyle;
            text.Margins.Bottom = 5;
            text.AddContent(Strings.Grouping_Vertical);

            // No Layout is set on this group, so the library default is used; the second group
            // sets Horizontal explicitly for comparison.
            IGroup group = section.AddGroup();
            group.Borders = new Borders(Pens.Black);
            group.Margins.Vertical = 5;
            group.Paddings.All = 5;
            group.Background = new Background(new Color(240, 240, 220));

            IText gText = group.AddText();
            // Fixed 200-unit width on each paragraph, so in the horizontal group two of them sit
            // side by side within a letter page.
            gText.Width = new FixedWidth(200);
            gText.Style = normalStyle;
            gText.Alignment.Horizontal = Alignment.Justify;
            gText.Margins.All = 10;
            gText.AddContent("1. ", redStyle);
            gText.AddContent(Strings.Shared_LoremIpsum1 + Strings.Shared_LoremIpsum2);

            IText gText2 = group.AddText();
            gText2.Width = new FixedWidth(200);
            gText2.Style = normalStyle;
            gText2.Alignment.Horizontal = Alignment.Justify;
            gText2.Margins.All = 10;
            gText2.AddContent("2. ", redStyle);
            gText2.AddContent(Strings.Shared_LoremIpsum1 + Strings.Shared_LoremIpsum2);

            // by rows
            IText text2 = section.AddText();
            text2.Style = normalStyle;
            text2.Margins.Top = 15;
            text2.Margins.Bottom = 5;
            text2.AddContent(Strings.Grouping_Horizontal);

            IGroup group2 = section.AddGroup();
            // Horizontal layout places gText3 and gText4 next to each other.
            group2.Layout = Infragistics.Documents.Reports.Report.Layout.Horizontal;
            group2.Borders = new Borders(Pens.Black);
            group2.Margins.Vertical = 5;
            group2.Paddings.All = 5;
            group2.Background = new Background(new Color(240, 240, 220));

            IText gText3 = group2.AddText();
            gText3.Width = new FixedWidth(200);
            gText3.Style = normalStyle;
            gText3.Alignment.Horizontal = Alignment.Justify;
            gText3.Margins.All = 10;
            gText3.AddContent("1. ", redStyle);
            gText3.AddContent(Strings.Shared_LoremIpsum1 + Strings.Shared_LoremIpsum2);

            IText gText4 = group2.AddText();
            gText4.Width = new FixedWidth(200);
            gText4.Style = normalStyle;
            gText4.Alignment.Horizontal = Alignment.Justify;
            gText4.Margins.All = 5;
            gText4.AddContent("2. ", redStyle);
            gText4.AddContent(Strings.Shared_LoremIpsum1 + Strings.Shared_LoremIpsum2);

            this.PublishReport();
            this.OpenReport();
        }

        /// <summary>
        /// Shows links inside the document and one to an external address.
        /// </summary>
        private void Hyperlinks_Click(object sender, EventArgs e)
        {
            this.SetupReportInfo(Strings.Hyperlinks_Title);

            // add general text
            IText text = section.AddText();
            text.Style = normalStyle;
            text.Margins.Bottom = 5;
            text.AddContent(Strings.Hyperlinks_Hyperlinks);

            IText link1 = section.AddText();
            link1.Style = blueStyle;
            link1.Margins.Top = 5;
            // Names this paragraph "Link1" so the second paragraph's "#Link1" can jump back to it.
            link1.AddTarget("Link1");
            // A leading # points at a target defined in this document; the two paragraphs link to
            // each other.
            link1.AddContent(Strings.Hyperlinks_NextLink,
                                 new Hyperlink("#Link2"));

            IText link2 = section.AddText();
            link2.Style = blueStyle;
            link2.Margins.Top = 5;
            link2.AddTarget("Link2");
            link2.AddContent(Strings.Hyperlinks_PreviousLink,
                                 new Hyperlink("#Link1"));

            IText link3 = section.AddText();
            link3.Style = blueStyle;
            link3.Margins.Top = 5;
            // The external address comes from the Strings resources rather than a literal.
            link3.AddContent(Strings.Hyperlinks_WebsiteLink,
                                 new Hyperlink(Strings.Hyperlinks_WebsiteLinkURL));

            this.PublishReport();
            this.OpenReport();
        }

        /// <summary>
        /// Adds the same image twice: once with default settings, once with an explicit converter,
        /// compressor and width.
        /// </summary>
        private void Images_Click(object sender, EventArgs e)
        {
            this.SetupReportInfo(Strings.Images_Title);

            // add general text
            IText text = section.AddText();
            text.Style = normalStyle;
            text.Margins.Bottom = 5;
            text.AddContent(Strings.Shared_Image);

            // add an image
            section.AddImage(
              new Infragistics.Documents.Reports.Graphics.Image(Application.StartupPath.TrimEnd(_binSuffix) + "Resources\\image.jpg"));

            // lastly, test out different preferences (this is a huge file request)
            Infragistics.Documents.Reports.Graphics.Image image =
              new Infragistics.Documents.Reports.Graphics.Image(Application.StartupPath.TrimEnd(_binSuffix) + "Resources\\image.jpg");
            // RGB converter and JPEG compressor are set on the Image's preferences before it is
            // added to the section.
            image.Preferences.Converter = ImageConverters.RGB;
            image.Preferences.Compressor = ImageCompressors.JPEG;

            IImage img = section.AddImage(image);
            // Fixed 200-unit width, with a 25-unit top margin separating it from the first copy.
            img.Width = new FixedWidth(200);
            img.Margins.Top = 25;

            this.PublishReport();
            this.OpenReport();
        }

        /// <summary>
        /// Builds a sample invoice: company and contact blocks, bill-to and ship-to side by side, a
        /// 49-line item table with random quantities and prices, and a grand total.
        /// </summary>
        private void Invoice_Click(object sender, EventArgs e)
        {
            this.SetupReportInfo(Strings.Invoice_Title);

            IText text1 = section.AddText();
            text1.Style = boldStyle;
            // Two-unit black pen for the frame; the second argument, 10, is repeated for every
            // framed block of the invoice.
            text1.Borders = new Borders(new Pen(Colors.Black, 2), 10);
            text1.Margins.Bottom = 5;
            // Four padding values, with the last one (10) set apart from the first three (5); the
            // blocks below use 10 or 20 in that place.
            text1.Paddings = new Paddings(5, 5, 5, 10);
            text1.Background = new Background(new SolidColorBrush(
               new Color(250, 250, 250)));

            text1.AddContent(Strings.Invoice_CompanyName);
            text1.AddLineBreak();
            text1.AddContent(Strings.Invoice_CompanyAddress);
            text1.AddLineBreak();
            text1.AddContent(Strings.Invoice_City);
            text1.AddLineBreak();
            text1.AddContent(Strings.Invoice_Country);
            text1.AddLineBreak();
            text1.AddContent(Strings.Invoice_Web);
            // This AddContent overload takes a style and a Hyperlink, so only the address itself
            // is underlined blue and clickable; the label before it keeps the paragraph style.
            text1.AddContent("www.myCompany.com", blueUnderlineStyle,
                new Hyperlink("http://www.myCompany.com"));
            text1.AddLineBreak();
            text1.AddContent(Strings.Invoice_Email);
            // mailto: scheme for the email link; the customer block below uses the same pattern.
            text1.AddContent("sales@myCompany.com", blueUnderlineStyle,
               new Hyperlink("mailto:sales@myCompany.com"));

            IText text2 = section.AddText();
            text2.Style = normalStyle;
            text2.Borders = new Borders(new Pen(Colors.Black, 2), 10);
            text2.Margins.Bottom = 5;
            text2.Paddings = new Paddings(5, 5, 5, 10);
            text2.Background = new Background(new SolidColorBrush(
              new Color(250, 250, 250)));

            text2.AddContent(Strings.Invoice_ContactInfo, boldStyle);
            text2.AddLineBreak();
            text2.AddContent(Strings.Invoice_Phone);
            text2.AddLineBreak();
            text2.AddContent(Strings.Invoice_Fax);
            text2.AddLineBreak();
            text2.AddContent(Strings.Invoice_Email);
            text2.AddContent("name@myCustomer.com", blueUnderlineStyle,
               new Hyperlink("mailto:name@myCustomer.com"));

            IGroup group = section.AddGroup();
            // Horizontal group placing bill-to and ship-to side by side, each with RelativeWidth
            // 50.
            group.Layout = Infragistics.Documents.Reports.Report.Layout.Horizontal;

            IText text3 = group.AddText();
            text3.Style = normalStyle;
            text3.Width = new RelativeWidth(50);
            text3.Borders = new Borders(new Pen(Colors.Black, 2), 10);
            text3.Margins.Bottom = 5;
            text3.Margins.Right = 5;
            text3.Paddings = new Paddings(5, 5, 5, 20);
            text3.Background = new Background(new SolidColorBrush(
              new Color(250, 250, 250)));

            text3.AddContent(Strings.Invoice_BillTo, boldStyle);
            text3.AddLineBreak();
            text3.AddContent(Strings.Invoice_Address);
            text3.AddLineBreak();
            text3.AddContent(Strings.Invoice_Name);
            text3.AddLineBreak();

            IText text4 = group.AddText();
            text4.Style = normalStyle;
            text4.Width = new RelativeWidth(50);
            text4.Borders = new Borders(new Pen(Colors.Black, 2),
               10);
            text4.Margins.Bottom = 5;
            text4.Margins.Right = 5;
            text4.Paddings = new Paddings(5, 5, 5, 20);
            text4.Background = new Background(
              new SolidColorBrush(new Color(250, 250, 250)));

            text4.AddContent(Strings.Invoice_ShipTo, boldStyle);
            text4.AddLineBreak();
            text4.AddContent(Strings.Invoice_Address);
            text4.AddLineBreak();
            text4.AddContent(Strings.Invoice_Name);

            ITable table = section.AddTable();
            table.Borders = new Borders(Pens.Black, 10);
            // The table border is set with 10 as its second argument, then the bottom corners'
            // Radius is set to 0; only the first and last header cells get a Corner with 10 below.
            table.Borders.Corners.BottomLeft.Radius = 0;
            table.Borders.Corners.BottomRight.Radius = 0;
            // Header repeat is set on, so the 49 rows can run over several pages under the same
            // header.
            table.Header.Repeat = true;

            ITableCell hCell1 = table.Header.AddCell();
            // Column widths 10, 60, 15 and 15 add up to 100; each data row sets the same widths
            // cell by cell.
            hCell1.Width = new RelativeWidth(10);
            hCell1.Borders = new Borders(Pens.Black);
            // Only the first header cell gets the TopLeft corner, and only the last one gets
            // TopRight.
            hCell1.Borders.Corners.TopLeft = new Corner(Pens.Black, 10);
            hCell1.Paddings.All = 5;
            hCell1.Background = new Background(new SolidColorBrush(
               new Color(250, 250, 250)));
            hCell1.Alignment.Vertical = Alignment.Middle;

            IText hText1 = hCell1.AddText();
            hText1.Style = boldStyle;
            hText1.AddContent(Strings.Invoice_Quantity);
            // Alignment is set after AddContent here; the quantity column is centered in the
            // header and in every row.
            hText1.Alignment = TextAlignment.Center;

            ITableCell hCell2 = table.Header.AddCell();
            hCell2.Width = new RelativeWidth(60);
            hCell2.Borders = new Borders(Pens.Black);
            hCell2.Paddings.All = 5;
            hCell2.Background = new Background(new SolidColorBrush(
              new Color(250, 250, 250)));
            hCell2.Alignment.Vertical = Alignment.Middle;

            IText hText2 = hCell2.AddText();
            hText2.Style = boldStyle;
            hText2.AddContent(Strings.Invoice_TitleLiteral);

            ITableCell hCell3 = table.Header.AddCell();
            hCell3.Width = new RelativeWidth(15);
            hCell3.Borders = new Borders(Pens.Black);
            hCell3.Paddings.All = 5;
            hCell3.Background = new Background(new SolidColorBrush(
              new Color(250, 250, 250)));
            hCell3.Alignment.Vertical = Alignment.Middle;

            IText hText3 = hCell3.AddText();
            hText3.Style = boldStyle;
            hText3.AddContent(Strings.Invoice_UnitPrice);

            ITableCell hCell4 = table.Header.AddCell();
            hCell4.Width = new RelativeWidth(15);
            hCell4.Borders = new Borders(Pens.Black);
            hCell4.Borders.Corners.TopRight = new Corner(
              Pens.Black, 10);
            hCell4.Paddings.All = 5;
            hCell4.Background = new Background(new SolidColorBrush(
              new Color(250, 250, 250)));
            hCell4.Alignment.Vertical = Alignment.Middle;

            IText hText4 = hCell4.AddText();
            hText4.Style = boldStyle;
            hText4.AddContent(Strings.Invoice_TotalPrice);

            Random rnd = new Random();
            int itemQty = 0;
            decimal unitPrice = 0;
            decimal itemTotalPrice = 0;
            decimal grandTotalPrice = 0;

            // Next(5) + 1 gives a quantity of 1 to 5, never 0.
            itemQty = rnd.Next(5) + 1;
            // Whole part 0 to 499 plus hundredths 0.00 to 0.99, e.g. Next(500) = 12 and Next(100)
            // = 34 give 12.34. Decimal division keeps the cents exact.
            unitPrice = (decimal)(rnd.Next(500) +
                                  ((decimal)rnd.Next(100) / 100));
            // E.g. 12.34 times 3 = 37.02.
            itemTotalPrice = unitPrice * itemQty;
            // The first row's values are drawn before the loop starts. Each pass therefore writes
            // the values prepared before it, then, while another row follows, draws the next ones.
            grandTotalPrice = itemTotalPrice;

            // The loop runs for i = 1 to 49, so the table gets 49 item rows, not 50.
            int qty = 50;
            for (int i = 1; i < qty; i++)
            {
                ITableRow row = table.AddRow();

                ITableCell dCell1 = row.AddCell();
                dCell1.Width = new RelativeWidth(10);
                dCell1.Borders = new Borders(Pens.Black);
                dCell1.Paddings.All = 5;
                dCell1.Alignment.Vertical = Alignment.Middle;

                IText dText1 = dCell1.AddText();
                dText1.Style = normalStyle;
                // Writes the quantity drawn on the previous pass (or before the loop for the first
                // row).
                dText1.AddContent(itemQty.ToString());
                dText1.Alignment = TextAlignment.Center;

                ITableCell dCell2 = row.AddCell();
                dCell2.Width = new RelativeWidth(60);
                dCell2.Borders = new Borders(Pens.Black);
                dCell2.Paddings.All = 5;
                dCell2.Alignment.Vertical = Alignment.Middle;

                IText dText2 = dCell2.AddText();
                dText2.Style = normalStyle;
                // Each row's item label uses the loop counter, from 1 to 49.
                dText2.AddContent(Strings.Shared_Item + " " +
                                  i.ToString());

                ITableCell dCell3 = row.AddCell();
                dCell3.Width = new RelativeWidth(15);
                dCell3.Borders = new Borders(Pens.Black);
                dCell3.Paddings.All = 5;
                dCell3.Alignment.Vertical = Alignment.Middle;

                IText dText3 = dCell3.AddText();
                dText3.Style = normalStyle;

                // "#,#0.00" groups thousands and always shows two decimals, e.g. 1234.5 becomes
                // "1,234.50" and 0.3 becomes "0.30" under an invariant-style culture; the
                // separators follow the current culture.
                dText3.AddContent(unitPrice.ToString("#,#0.00"));
                dText3.Alignment = TextAlignment.Right;

                ITableCell dCell4 = row.AddCell();
                dCell4.Width = new RelativeWidth(15);
                dCell4.Borders = new Borders(Pens.Black);
                dCell4.Paddings.All = 5;
                dCell4.Alignment.Vertical = Alignment.Middle;

                IText dText4 = dCell4.AddText();
                dText4.Style = normalStyle;

                dText4.AddContent(itemTotalPrice.ToString("#,#0.00"));
                dText4.Alignment = TextAlignment.Right;

                // On the last pass (i = 48) no further values are drawn, so the grand total holds
                // exactly the 49 item totals printed in the table.
                if (i < qty - 1)
                {
                    itemQty = rnd.Next(5) + 1;
                    unitPrice = (decimal)(rnd.Next(500) +
                        ((decimal)rnd.Next(100) / 100));
                    itemTotalPrice = unitPrice * itemQty;
                    // Accumulated only when the next row's values are drawn, matching the
                    // first-row value set before the loop.
                    grandTotalPrice += itemTotalPrice;
                }
            }

            IText text5 = section.AddText();
            text5.Style = boldStyle;
            text5.Margins.Top = 5;
            text5.Alignment = TextAlignment.Right;
            // Total line follows the table; the currency symbol and trailing text come from the
            // Strings resources around the same "#,#0.00" format.
            text5.AddContent(Strings.Invoice_Total);
            text5.AddContent(Strings.Shared_CurrencySymbol +
               grandTotalPrice.ToString("#,#0.00") +
               Strings.Shared_CurrencyString);

            this.PublishReport();
            this.OpenReport();
        }

        /// <summary>
        /// Shows the lightweight "quick" elements: a title text before each of an image, a
        /// three-item list and a two-row table with a divider.
        /// </summary>
        private void LightweightElements_Click(object sender, EventArgs e)
        {
            this.SetupReportInfo(Strings.LightweightElements_Title);

            // quick text
            IQuickText qTextTitle = section.AddQuickText(Strings.LightweightElements_QuickImage);
            // Quick elements take a Font directly instead of a Style; Bold is switched on after
            // the Font is assigned.
            qTextTitle.Font = new Font(Strings.Shared_FontName, 14);
            qTextTitle.Font.Bold = true;
            qTextTitle.Margins.Bottom = 5;

            // quick image
            section.AddQuickImage(
              new Infragistics.Documents.Reports.Graphics.Image(Application.StartupPath.TrimEnd(_binSuffix) + "Resources\\image.jpg"));

            // quick list
            IQuickText qListTitle = section.AddQuickText(Strings.LightweightElements_QuickList);
            qListTitle.Font = new Font(Strings.Shared_FontName, 14);
            qListTitle.Font.Bold = true;
            // Twenty units above the second and third titles separate them from the element
            // before.
            qListTitle.Margins.Top = 20;
            qListTitle.Margins.Bottom = 5;

            IQuickList qList = section.AddQuickList();
            qList.Font = new Font(Strings.Shared_FontName, 12);
            // Three items labelled 1, 2 and 3.
            qList.AddItem(Strings.LightweightElements_ListItem + " 1");
            qList.AddItem(Strings.LightweightElements_ListItem + " 2");
            qList.AddItem(Strings.LightweightElements_ListItem + " 3");

            // quick table
            IQuickText qTableTitle = section.AddQuickText(Strings.LightweightElements_QuickTable);
            qTableTitle.Font = new Font(Strings.Shared_FontName, 14);
            qTableTitle.Font.Bold = true;
            qTableTitle.Margins.Top = 20;
            qTableTitle.Margins.Bottom = 5;

            IQuickTable qTable = section.AddQuickTable();
            qTable.Borders = new Borders(Pens.Black);
            qTable.Background = new Background(Brushes.Gold);
            // Two fixed columns of 100 and 200 units.
            qTable.AddColumn(100f);
            qTable.AddColumn(200f);

            IQuickTableRow qtRow = qTable.AddRow();

            // AddCell with a string returns a text cell whose font, borders and padding are set
            // after it is created.
            ITextCell qtCell1 = qtRow.AddCell(Strings.Shared_Row +
                                            " 1 " + Strings.Shared_Cell + "1");
            qtCell1.Font = new Font(Strings.Shared_FontName, 12);
            qtCell1.Borders = new Borders(Pens.Black);
            qtCell1.Paddings.All = 5;

            // AddCell with an Image returns an image cell; here it sits in the second column with
            // a lavender background.
            IImageCell qtCell2 = qtRow.AddCell(
              new Infragistics.Documents.Reports.Graphics.Image(Application.StartupPath.TrimEnd(_binSuffix) + "Resources\\image.jpg"));
            qtCell2.Borders = new Borders(Pens.Black);
            qtCell2.Background = new Background(Brushes.Lavender);
            qtCell2.Paddings.All = 5;

            IQuickTableRow qtRow2 = qTable.AddRow();

            // The "\n\n" embeds two line breaks in the cell text, putting a blank line between the
            // label and the lorem ipsum.
            ITextCell qtCell3 = qtRow2.AddCell(Strings.Shared_Row +
                                             " 2 " + Strings.Shared_Cell + "1\n\n" +
                                             Strings.Shared_LoremIpsum1 + Strings.Shared_LoremIpsum2);
            qtCell3.Font = new Font(Strings.Shared_FontName, 12);
            qtCell3.Borders = new Borders(Pens.Black);
            qtCell3.Paddings.All = 5;
            qtCell3.Alignment.Horizontal = Alignment.Justify;
            // ColSpan 2 lets this cell cover both columns, 100 + 200 units.
            qtCell3.ColSpan = 2;

            // Divider cell text is set at creation; font and brush follow.
            ITextCell dCell = qTable.Divider.AddCell(Strings.LightweightElements_DividerText);
            dCell.Font = new Font(Strings.Shared_FontName, 12);
            dCell.Brush = Brushes.Black;

            this.PublishReport();
            this.OpenReport();
        }

        /// <summary>
        /// Shows a numbered list with a bulleted sublist nested under its third item, then two more
        /// top-level items.
        /// </summary>
        private void List_Click(object sender, EventArgs e)
        {
            this.SetupReportInfo(Strings.List_Title);

            // add general text
            IText text = section.AddText();
            text.Style = normalStyle;
            text.Margins.Bottom = 5;
            text.AddContent(Strings.List_List);

            // add a list
            IList list = section.AddList();
            // Interval 5 between items; the sublist below repeats the same interval, paddings,
            // indent and offset.
            list.Interval = 5;
            list.Paddings.Vertical = 5;
            list.Bullets.Type = BulletType.Number;
            // "{0}." is a format template; with numbered bullets the first three items read "1.",
            // "2." and "3.".
            list.Bullets.Template = "{0}.";
            list.Bullets.Style = normalStyle;
            // Bullets are indented 40 units and offset 25 units; the sublist uses the same values.
            list.Bullets.Indent = 40;
            list.Bullets.OffsetX = 25;

            // add list items and text
            IText text1 = list.AddItem().AddText();
            text1.Style = normalStyle;
            text1.AddContent(Strings.Shared_ListItem);

            IText text2 = list.AddItem().AddText();
            text2.Style = normalStyle;
            text2.AddContent(Strings.Shared_ListItem);

            // Kept in a variable so AddList can hang the sublist under this item.
            IListItem listItem = list.AddItem();
            IText text3 = listItem.AddText();
            text3.Style = normalStyle;
            text3.AddContent(Strings.Shared_ListItem);

            // add sublist
            IList list2 = listItem.AddList();
            // Sublist spacing copies the outer list's settings so only bullet type and color
            // differ.
            list2.Interval = 5;
            list2.Paddings.Vertical = 5;
            list2.Bullets.Type = BulletType.Bullet;
            // Red plain bullets set the sublist apart from the black numbers of the outer list.
            list2.Bullets.Style = redStyle;
            list2.Bullets.Indent = 40;
            list2.Bullets.OffsetX = 25;

            // add list items and text to sublist
            IText text4 = list2.AddItem().AddText();
            text4.Style = normalStyle;
            text4.AddContent(Strings.Shared_SublistItem);

            IText text5 = list2.AddItem().AddText();
            text5.Style = normalStyle;
            text5.AddContent(Strings.Shared_SublistItem);

            IText text6 = list2.AddItem().AddText();
            text6.Style = normalStyle;
            text6.AddContent(Strings.Shared_SublistItem);

            // Added after the sublist, so these two items follow it in the outer list.
            IText text7 = list.AddItem().AddText();
            text7.Style = normalStyle;
            text7.AddContent(Strings.Shared_ListItem);

            IText text8 = list.AddItem().AddText();
            text8.Style = normalStyle;
            text8.AddContent(Strings.Shared_ListItem);

            this.PublishReport();
            this.OpenReport();
        }

        /// <summary>
        /// Builds a style from a TrueType file in the Resources folder and writes a description
        /// with it.
        /// </summary>
        private void LocalFonts_Click(object sender, EventArgs e)
        {
            // The font object receives a family name, size 50, bold, and the path of the .ttf
            // file, built with the same startup-path trimming as the other resources.
            this.SetupReportInfo(Strings.LocalFonts_Title);

            // create a font object referecing our embedded ttf font file
            Style style = new Style(new Font("Gill Sans", 50, Infragistics.Documents.Reports.Graphics.FontStyle.Bold,
              Application.StartupPath.TrimEnd(_binSuffix) + "Resources\\font.ttf"), Brushes.DarkTurquoise);

            // create some large content with the new font
            section.AddText().Style = style;

            // add some descriptive text
            AddContentToReport(Strings.LocalFonts_Description, style);

            // Besides the styled empty text element, the visible content is the description added
            // through AddContentToReport with the same style.
            this.PublishReport();
            this.OpenReport();
        }

        /// <summary>
        /// Adds a heading and a Windows metafile image from the Resources folder.
        /// </summary>
        private void MetafileImage_Click(object sender, EventArgs e)
        {
            this.SetupReportInfo(Strings.MetafileImage_Title);

            // add general text
            IText text = section.AddText();
            text.Style = normalStyle;
            text.Margins.Bottom = 5;
            text.AddContent(Strings.MetafileImage_Metafile);

            // add a metafile image
            IMetafile metafile =
              section.AddMetafile(
              new Infragistics.Documents.Reports.Graphics.Metafile(Application.StartupPath.TrimEnd(_binSuffix) + "Resources\\image.wmf"));
            // A fixed 300-unit width sets the metafile's size in the document.
            metafile.Width = new FixedWidth(300);

            this.PublishReport();
            this.OpenReport();
        }

        /// <summary>
        /// Defines one pattern each for text, table, grid, flow, list and tree, applies it to a new
        /// element, then sets per-element values after the pattern.
        /// </summary>
        private void Patterns_Click(object sender, EventArgs e)
        {
            this.SetupReportInfo(Strings.Patterns_Title);

            // text pattern
            TextPattern tPattern = new TextPattern();
            tPattern.Style = normalStyle;
            // Line interval 2 and a 50-unit first-line indent, as in the paragraph demo of
            // TextButton_Click.
            tPattern.Interval = 2;
            tPattern.Indents.First = 50;
            tPattern.Borders = new Borders(Pens.Black);
            tPattern.Paddings.All = 10;
            tPattern.Background = new Background(new Color(240, 240, 220));
            tPattern.Alignment = TextAlignment.Justify;

            IText tPatternTitle = section.AddText();
            tPatternTitle.Style = normalStyle;
            tPatternTitle.Margins.Bottom = 10;
            tPatternTitle.AddContent(Strings.Pattern_TextPattern);

            IText tPatternText = section.AddText();
            // The pattern is applied first; Width and content are then set on this element alone.
            tPatternText.ApplyPattern(tPattern);
            tPatternText.Width = new RelativeWidth(50);
            tPatternText.AddContent(Strings.Shared_LoremIpsum1 + Strings.Shared_LoremIpsum2);

            // Twenty-unit gap elements separate the pattern demos from one another.
            section.AddGap().Height = new FixedHeight(20);

            // table pattern
            TablePattern tabPattern = new TablePattern();
            tabPattern.Borders = new Borders(Pens.Black);
            tabPattern.Background = new Background(new Color(240, 240, 220));
            // Row.Cell settings in the pattern give every cell a black border and 5-unit padding
            // without setting them per cell.
            tabPattern.Row.Cell.Borders = new Borders(Pens.Black);
            tabPattern.Row.Cell.Paddings.All = 5;

            IText tabPatternTitle = section.AddText();
            tabPatternTitle.Style = normalStyle;
            tabPatternTitle.Margins.Bottom = 10;
            tabPatternTitle.AddContent(Strings.Pattern_TablePattern);

            ITable tabPatternTable = section.AddTable();
            // Applied right after creation, before the per-table Width of 50 percent.
            tabPatternTable.ApplyPattern(tabPattern);
            tabPatternTable.Width = new RelativeWidth(50);

            ITableRow tabRow = tabPatternTable.AddRow();
            ITableCell tabCell1 = tabRow.AddCell();
            // Row 1 splits 30/70; row 2 has a single cell at 100.
            tabCell1.Width = new RelativeWidth(30);

            IText tabText1 = tabCell1.AddText();
            tabText1.Style = normalStyle;
            tabText1.AddContent(Strings.Shared_Row);
            tabText1.AddContent("1", redSubscriptStyle);
            tabText1.AddContent(Strings.Shared_Cell);
            tabText1.AddContent("1", redSubscriptStyle);

            ITableCell tabCell2 = tabRow.AddCell();
            tabCell2.Width = new RelativeWidth(70);

            IText tabText2 = tabCell2.AddText();
            tabText2.Style = normalStyle;
            tabText2.AddContent(Strings.Shared_Row);
            tabText2.AddContent("1", redSubscriptStyle);
            tabText2.AddContent(Strings.Shared_Cell);
            tabText2.AddContent("2", redSubscriptStyle);

            ITableRow tabRow2 = tabPatternTable.AddRow();
            ITableCell tabCell3 = tabRow2.AddCell();
            tabCell3.Width = new RelativeWidth(100);
            tabCell3.Background = new Background(Brushes.LightYellow);

            IText tabText3 = tabCell3.AddText();
            tabText3.Style = normalStyle;
            tabText3.Paddings.Bottom = 5;
            tabText3.AddContent(Strings.Shared_Row);
            tabText3.AddContent("2", redSubscriptStyle);
            tabText3.AddContent(Strings.Shared_Cell);
            tabText3.AddContent("1", redSubscriptStyle);
            tabText3.AddContent(" " + Strings.Shared_LoremIpsum1);

            section.AddGap().Height = new FixedHeight(20);

            // grid pattern
            Infragistics.Documents.Reports.Report.Grid.GridPattern gPattern = new Infragistics.Documents.Reports.Report.Grid.GridPattern();
            // Grid pattern mirrors the table pattern: outer border, beige fill, and a border plus
            // padding for every cell.
            gPattern.Borders = new Borders(Pens.Black);
            gPattern.Background = new Background(new Color(240, 240, 220));
            gPattern.Row.Cell.Borders = new Borders(Pens.Black);
            gPattern.Row.Cell.Paddings.All = 5;

            IText gPatternTitle = section.AddText();
            gPatternTitle.Style = normalStyle;
            gPatternTitle.Margins.Bottom = 10;
            gPatternTitle.AddContent(Strings.Pattern_GridPattern);

            IGrid gPatternGrid = section.AddGrid();
            // Three columns at 30, 30 and 40 percent of the grid's own 50 percent width.
            gPatternGrid.ApplyPattern(gPattern);
            gPatternGrid.Width = new RelativeWidth(50);
            gPatternGrid.AddColumn().Width = new RelativeWidth(30);
            gPatternGrid.AddColumn().Width = new RelativeWidth(30);
            gPatternGrid.AddColumn().Width = new RelativeWidth(40);

            IGridRow gRow = gPatternGrid.AddRow();

            IText gText1 = gRow.AddCell().AddText();
            gText1.Style = normalStyle;
            gText1.AddContent(Strings.Shared_Row);
            gText1.AddContent("1", redSubscriptStyle);
            gText1.AddContent(Strings.Shared_Cell);
            gText1.AddContent("1", redSubscriptStyle);

            IText gText2 = gRow.AddCell().AddText();
            gText2.Style = normalStyle;
            gText2.AddContent(Strings.Shared_Row);
            gText2.AddContent("1", redSubscriptStyle);
            gText2.AddContent(Strings.Shared_Cell);
            gText2.AddContent("2", redSubscriptStyle);

            IText gText3 = gRow.AddCell().AddText();
            gText3.Style = normalStyle;
            gText3.AddContent(Strings.Shared_Row);
            gText3.AddContent("1", redSubscriptStyle);
            gText3.AddContent(Strings.Shared_Cell);
            gText3.AddContent("3", redSubscriptStyle);

            IGridRow gRow2 = gPatternGrid.AddRow();

            IGridCell gCell3 = gRow2.AddCell();
            // Left horizontal and middle vertical alignment set together through one
            // ContentAlignment.
            gCell3.Alignment = new ContentAlignment(Alignment.Left, Alignment.Middle);

            IText gText4 = gCell3.AddText();
            gText4.Style = normalStyle;
            gText4.AddContent(Strings.Shared_Row);
            gText4.AddContent("2", redSubscriptStyle);
            gText4.AddContent(Strings.Shared_Cell);
            gText4.AddContent("1", redSubscriptStyle);

            IGridCell gCell2 = gRow2.AddCell();
            // ColSpan 2 covers the second and third columns next to the single left cell.
            gCell2.ColSpan = 2;
            gCell2.Background = new Background(Brushes.LightYellow);

            IText gText5 = gCell2.AddText();
            gText5.Style = normalStyle;
            gText5.AddContent(Strings.Shared_Row);
            gText5.AddContent("2", redSubscriptStyle);
            gText5.AddContent(Strings.Shared_Cell);
            gText5.AddContent("2", redSubscriptStyle);
            gText5.AddContent(" " + Strings.Shared_LoremIpsum1);

            section.AddGap().Height = new FixedHeight(20);

            // flow pattern
            Infragistics.Documents.Reports.Report.Flow.FlowPattern fPattern = new Infragistics.Documents.Reports.Report.Flow.FlowPattern();
            fPattern.Borders = new Borders(Pens.Black);
            fPattern.Paddings.Vertical = 5;
            fPattern.Background = new Background(new Color(240, 240, 220));
            // Column padding set once in the pattern gives both flow columns 5 units on each side.
            fPattern.Column.Paddings.Horizontal = 5;

            IText fPatternTitle = section.AddText();
            fPatternTitle.Style = normalStyle;
            fPatternTitle.Margins.Bottom = 10;
            fPatternTitle.AddContent(Strings.Pattern_FlowPattern);

            IFlow fPatternFlow = section.AddFlow();
            fPatternFlow.ApplyPattern(fPattern);
            fPatternFlow.Width = new RelativeWidth(50);
            // Fixed height of 150 units; the three short items share the two columns within it.
            fPatternFlow.Height = new FixedHeight(150);

            IFlowColumn fCol1 = fPatternFlow.AddColumn();
            fCol1.Width = new RelativeWidth(50);
            // A new empty Borders object comes first, then only its Right border is set, drawing
            // the line between the two columns.
            fCol1.Borders = new Borders();
            fCol1.Borders.Right = new Border(Pens.Black);

            fPatternFlow.AddColumn().Width = new RelativeWidth(50);

            IText fText1 = fPatternFlow.AddText();
            fText1.Style = normalStyle;
            fText1.Margins.Bottom = 10;
            fText1.AddContent(Strings.Shared_Item);
            fText1.AddContent("1 ", redSubscriptStyle);
            fText1.AddContent(Strings.Shared_LoremIpsum1);

            IText fText2 = fPatternFlow.AddText();
            fText2.Style = normalStyle;
            fText2.Margins.Bottom = 10;
            fText2.AddContent(Strings.Shared_Item);
            fText2.AddContent("2 ", redSubscriptStyle);
            fText2.AddContent(Strings.Shared_LoremIpsum1);

            IText fText3 = fPatternFlow.AddText();
            fText3.Style = normalStyle;
            fText3.Margins.Bottom = 10;
            fText3.AddContent(Strings.Shared_Item);
            fText3.AddContent("3 ", redSubscriptStyle);
            fText3.AddContent(Strings.Shared_LoremIpsum1);

            // Starts the list and tree demos on a new page.
            section.AddPageBreak();

            // list pattern
            Infragistics.Documents.Reports.Report.List.ListPattern lPattern = new Infragistics.Documents.Reports.Report.List.ListPattern();
            // The list pattern carries the numbering setup that List_Click sets directly on its
            // list.
            lPattern.Interval = 5;
            lPattern.Bullets.Type = BulletType.Number;
            lPattern.Bullets.Template = "{0}.";
            lPattern.Bullets.Style = normalStyle;
            lPattern.Bullets.Indent = 40;
            lPattern.Bullets.OffsetX = 25;

            IText lPatternTitle = section.AddText();
            lPatternTitle.Style = normalStyle;
            lPatternTitle.Margins.Bottom = 10;
            lPatternTitle.AddContent(Strings.Pattern_ListPattern);

            IList lPatternList = section.AddList();
            // Applying the pattern gives this list the numbered bullets, interval, indent and
            // offset.
            lPatternList.ApplyPattern(lPattern);

            IText lText1 = lPatternList.AddItem().AddText();
            lText1.Style = normalStyle;
            lText1.AddContent(Strings.Shared_ListItem);

            IText lText2 = lPatternList.AddItem().AddText();
            lText2.Style = normalStyle;
            lText2.AddContent(Strings.Shared_ListItem);

            IListItem listItem = lPatternList.AddItem();
            IText lText3 = listItem.AddText();
            lText3.Style = normalStyle;
            lText3.AddContent(Strings.Shared_ListItem);

            IList lPatternList2 = listItem.AddList();
            // The sublist gets the same numbered pattern, then its Bullets object is replaced by a
            // plain bullet type, so only the interval and other non-bullet settings of the pattern
            // remain in effect.
            lPatternList2.ApplyPattern(lPattern);
            lPatternList2.Margins = new Margins(0, 5);
            lPatternList2.Bullets = new Infragistics.Documents.Reports.Report.List.Bullets(BulletType.Bullet);
            // Red subscript bullets, indented 40 and offset 25 like the outer list.
            lPatternList2.Bullets.Style = redSubscriptStyle;
            lPatternList2.Bullets.Indent = 40;
            lPatternList2.Bullets.OffsetX = 25;

            IText lText4 = lPatternList2.AddItem().AddText();
            lText4.Style = normalStyle;
            lText4.AddContent(Strings.Shared_SublistItem);

            IText lText5 = lPatternList2.AddItem().AddText();
            lText5.Style = normalStyle;
            lText5.AddContent(Strings.Shared_SublistItem);

            IText lText6 = lPatternList2.AddItem().AddText();
            lText6.Style = normalStyle;
            lText6.AddContent(Strings.Shared_SublistItem);

            IText lText7 = lPatternList.AddItem().AddText();
            lText7.Style = normalStyle;
            lText7.AddContent(Strings.Shared_ListItem);

            IText lText8 = lPatternList.AddItem().AddText();
            lText8.Style = normalStyle;
            lText8.AddContent(Strings.Shared_ListItem);

            section.AddGap().Height = new FixedHeight(20);

            // tree pattern
            Infragistics.Documents.Reports.Report.Tree.TreePattern trPattern = new Infragistics.Documents.Reports.Report.Tree.TreePattern();
            // Node settings in the tree pattern: 20-unit indent, interval 5, blue connecting
            // lines, and a bordered beige caption with 5-unit padding.
            trPattern.Node.Indent = 20;
            trPattern.Node.Interval = 5;
            trPattern.Node.Lines = new Infragistics.Documents.Reports.Report.Tree.Lines(Pens.Blue);
            trPattern.Node.Caption.Borders = new Borders(Pens.Black, 10);
            trPattern.Node.Caption.Paddings = new Paddings(5);
            trPattern.Node.Caption.Background = new Background(new Color(240, 240, 220));

            IText trPatternTitle = section.AddText();
            trPatternTitle.Style = normalStyle;
            trPatternTitle.Margins.Bottom = 10;
            trPatternTitle.AddContent(Strings.Pattern_TreePattern);

            ITree trPatternTree = section.AddTree();
            // Applied before the root caption is customized, so the Lavender background set next
            // on the root differs from the beige of its children.
            trPatternTree.ApplyPattern(trPattern);

            INode rootNode = trPatternTree.Root;
            // Root caption is 200 units wide; each child caption below is 300.
            rootNode.Caption.Width = new FixedWidth(200);
            rootNode.Caption.Background = new Background(Colors.Lavender);

            IText rootText = rootNode.Caption.AddText();
            rootText.Style = normalStyle;
            rootText.AddContent(Strings.Pattern_RootNode);

            INode firstChild = rootNode.AddNode();
            firstChild.Caption.Width = new FixedWidth(300);

            IText text1 = firstChild.Caption.AddText();
            text1.Style = normalStyle;
            text1.AddContent(Strings.Pattern_Child);
            text1.AddContent("1 ", redSubscriptStyle);
            text1.AddContent(Strings.Shared_LoremIpsum1);

            INode secondChild = rootNode.AddNode();
            secondChild.Caption.Width = new FixedWidth(300);

            IText text2 = secondChild.Caption.AddText();
            text2.Style = normalStyle;
            text2.AddContent(Strings.Pattern_Child);
            text2.AddContent("2 ", redSubscriptStyle);
            text2.AddContent(Strings.Shared_LoremIpsum1);

            INode thirdChild = rootNode.AddNode();
            thirdChild.Caption.Width = new FixedWidth(300);

            IText text3 = thirdChild.Caption.AddText();
            text3.Style = normalStyle;
            text3.AddContent(Strings.Pattern_Child);
            text3.AddContent("3 ", redSubscriptStyle);
            text3.AddContent(Strings.Shared_LoremIpsum1);

            this.PublishReport();
            this.OpenReport();
        }

        /// <summary>
        /// Builds two letter-size sections, one portrait and one landscape, writes the file, and
        /// offers a print dialog instead of opening the file.
        /// </summary>
        private void Printing_Click(object sender, EventArgs e)
        {
            this.SetupReportInfo(Strings.Printing_Title);

            // add a section
            ISection section = report.AddSection();
            // This local section shadows the static field; the default section added by
            // SetupReportInfo is still in the report, ahead of the two sections created here.
            section.PageSize = PageSizes.Letter;
            // 35-unit page margins and a dark blue 5-unit page border, identical for both
            // sections.
            section.PageMargins.All = 35;
            section.PageBorders = new Borders(Pens.DarkBlue, 5);

            // add text
            IText text = section.AddText();
            text.Style = normalStyle;
            text.Margins.Left = 50;
            text.Margins.Top = 50;
            text.AddContent("1");

            // add a section
            ISection section2 = report.AddSection();
            section2.PageSize = PageSizes.Letter;
            // Only this second section is landscape, so the printed output mixes orientations.
            section2.PageOrientation = PageOrientation.Landscape;
            section2.PageMargins.All = 35;
            section2.PageBorders = new Borders(Pens.DarkBlue, 5);

            // add text
            IText text2 = section2.AddText();
            text2.Style = normalStyle;
            text2.Margins.Left = 50;
            text2.Margins.Top = 50;
            text2.AddContent("2");

            // The file is written before the dialog is shown, so it exists even when printing is
            // cancelled.
            this.PublishReport();

            // print report on the printer chosen by the user
            PrintDialog printDialog = new PrintDialog();

            // Printing happens only when the user confirms the dialog with OK; Cancel leaves just
            // the published file.
            if (printDialog.ShowDialog() == DialogResult.OK)
            {
                // Only the chosen printer's name is passed on; other dialog settings such as
                // copies or page range are not forwarded.
                report.Print(printDialog.PrinterSettings.PrinterName);
            }
        }

        /// <summary>
        /// Adds one paragraph through AddRichContent, joining two resource strings around a literal
        /// fraction character.
        /// </summary>
        private void RichContent_Click(object sender, EventArgs e)
        {
            this.SetupReportInfo(Strings.RichContent_Title);

            // add general text
            IText text = section.AddText();
            text.Style = normalStyle;
            // AddRichContent receives the whole joined string; how the resource text is
            // interpreted is left to the library.
            text.AddRichContent(Strings.RichContent_Content1 + "⅞" +
                                Strings.RichContent_Content2);

            this.PublishReport();
            this.OpenReport();
        }

        /// <summary>
        /// Shows two rotators side by side in a horizontal group, one forward and one with Backward
        /// set, each holding the same text.
        /// </summary>
        private void Rotator_Click(object sender, EventArgs e)
        {
            this.SetupReportInfo(Strings.Rotator_Title);

            // add general text
            IText text = section.AddText();
            text.Style = normalStyle;
            text.Margins.Bottom = 5;
            text.AddContent(Strings.Rotator_Rotator);

            // add a group
            IGroup group = section.AddGroup();
            group.Layout = Infragistics.Documents.Reports.Report.Layout.Horizontal;

            // add a rotator
            IRotator rotator = group.AddRotator();
            // AutoWidth lets the rotator size itself to its content; the text inside is also
            // AutoWidth.
            rotator.Width = AutoWidth.Instance;
            // Margins of 5 on the inner sides (right of the first, left of the second) keep the
            // two rotators apart.
            rotator.Margins.Right = 5;

            // add text
            IText tText = rotator.AddText();
            tText.Width = AutoWidth.Instance;
            tText.Style = normalStyle;
            tText.Paddings.All = 5;
            tText.Background = new Background(Brushes.Lavender);
            tText.AddContent(Strings.Rotator_RotatedText);

            // add another rotator backward
            IRotator rotator2 = group.AddRotator();
            rotator2.Width = AutoWidth.Instance;
            rotator2.Margins.Left = 5;
            // Backward is the only setting that differs from the first rotator apart from
            // background color.
            rotator2.Backward = true;

            // add text
            IText tText2 = rotator2.AddText();
            tText2.Width = AutoWidth.Instance;
            tText2.Style = normalStyle;
            tText2.Paddings.All = 5;
            tText2.Background = new Background(Brushes.Wheat);
            tText2.AddContent(Strings.Rotator_RotatedText);

            this.PublishReport();
            this.OpenReport();
        }

        /// <summary>
        /// Adds a paragraph followed by a horizontal rule.
        /// </summary>
        private void RuledLine_Click(object sender, EventArgs e)
        {
            this.SetupReportInfo(Strings.RuledLine_Title);

            // add general text
            IText text = section.AddText();
            text.Style = normalStyle;
            text.AddContent(Strings.RuledLine_Description);

            // add rule
            IRule rule = section.AddRule();
            // Solid orange pen, 3 units wide, with 10 units of margin around the rule.
            rule.Pen = new Pen(Colors.Orange, 3, DashStyle.Solid);
            rule.Margins.All = 10;

            this.PublishReport();
            this.OpenReport();
        }

        /// <summary>
        /// Builds three sections: a table of contents, a body with header, footer, stationery,
        /// decoration, headings and index targets plus a stand-alone page, and finally an index.
        /// </summary>
        private void Sections_Click(object sender, EventArgs e)
        {
            this.SetupReportInfo(Strings.Sections_Title);

            // initialize the bookmarks (optional)
            report.Bookmarks.AddLevel(true);
            // Three bookmark levels are added with the flags true, false, true; the headings below
            // use levels 0 to 2.
            report.Bookmarks.AddLevel(false);
            report.Bookmarks.AddLevel(true);

            // add a section
            ISection section = report.AddSection();
            // Local variable hides the static section field; the default section from
            // SetupReportInfo stays first in the report, before this one.
            section.PageSize = PageSizes.Letter;
            section.PageMargins.All = 35;

            // in this section we add a document table of contents (TOC)

            IText text = section.AddText();
            text.Style = blueLargeStyle;
            text.Margins.Top = 10;
            text.Margins.Bottom = 15;
            text.AddContent(Strings.Sections_TableOfContents);

            // The TOC collects the texts whose Heading is set in section 2; each ILevel added here
            // styles one heading level in order, Level0 to Level2.
            ITOC toc = section.AddTOC();

            ILevel level0 = toc.AddLevel();
            // Level 0 entries have a right indent of 20 and dotted leaders; levels 1 and 2 add 20
            // units of left indent each and use no leader.
            level0.Indents.Right = 20;
            level0.Indents.Bottom = 5;
            level0.Style = normalStyle;
            level0.Leader = LeaderFormat.Dots;

            ILevel level1 = toc.AddLevel();
            level1.Indents.Left = 20;
            level1.Indents.Right = 40;
            level1.Indents.Bottom = 5;
            level1.Style = normalStyle;
            level1.Leader = LeaderFormat.None;

            ILevel level2 = toc.AddLevel();
            level2.Indents.Left = 40;
            level2.Indents.Right = 60;
            level2.Indents.Bottom = 5;
            level2.Style = redStyle;
            level2.Leader = LeaderFormat.None;

            // add another section
            ISection section2 = report.AddSection();
            section2.PageSize = PageSizes.Letter;
            section2.PageMargins.All = 35;
            // Section 2 alone gets a page border and 5-unit page paddings.
            section2.PageBorders = new Borders(Pens.Black, 5);
            section2.PagePaddings = new Paddings(5);

            // in this section 2 we add page numbering

            section2.PageNumbering = new Infragistics.Documents.Reports.Report.Section.PageNumbering();
            // Page numbering here repeats the setup in SetupDefaultSection, with its own style
            // object.
            section2.PageNumbering.Style = new Style(new Font(Strings.Shared_FontName, 12), Brushes.Black);
            section2.PageNumbering.Template = Strings.Sections_PagingTemplate;
            section2.PageNumbering.Continue = true;
            section2.PageNumbering.SkipFirst = false;
            section2.PageNumbering.Alignment = PageNumberAlignment.Right;
            // Negative X offset moves the page number 10 units left from its right-aligned
            // position.
            section2.PageNumbering.OffsetX = -10;

            // add a header
            ISectionHeader header = section2.AddHeader();
            // Header and footer are each 50 units high; texts inside are placed at explicit
            // coordinates.
            header.Height = 50;
            header.Repeat = true;

            // add text
            IText hText = header.AddText(10, 20);
            // Header text at 10,20 is 100 units wide; the image at 450,10 is 65 wide, on the right
            // of the header.
            hText.Width = new FixedWidth(100);
            hText.Style = blueLargeStyle;
            hText.AddContent(Strings.Sections_Header);

            // add image
            IImage hImg = header.AddImage(
              new Infragistics.Documents.Reports.Graphics.Image(Application.StartupPath.TrimEnd(_binSuffix) + "Resources\\image.jpg"), 450, 10);
            hImg.Width = new FixedWidth(65);

            // add a footer
            ISectionFooter footer = section2.AddFooter();
            footer.Height = 50;
            footer.Repeat = true;

            // add text
            IText fText = footer.AddText(10, 15);
            fText.Width = new FixedWidth(100);
            fText.Style = blueLargeStyle;
            fText.AddContent(Strings.Sections_Footer);

            // add a stationery
            Infragistics.Documents.Reports.Report.Section.IStationery stationery = section2.AddStationery();
            // Stationery is set to repeat; its text is placed at 250,45 and turned -15 degrees.
            stationery.Repeat = true;

            // add text
            IText sText = stationery.AddText(250, 45, -15);
            sText.Width = new FixedWidth(100);
            sText.Style = blueLargeStyle;
            sText.AddContent(Strings.Sections_Stationery);

            // add a decoration to pages 2 and 3
            IDecoration decoration = section2.AddDecoration();
            // Rear set to false; MasterRange.None plus AddRange(2, 3) restrict the decoration to
            // that page range.
            decoration.Rear = false;
            decoration.MasterRange = MasterRange.None;
            decoration.AddRange(2, 3);

            // add text
            IText dText = decoration.AddText(300, 250);
            // Decoration text at 300,250, 20 percent wide, framed by a thin solid black pen.
            dText.Width = new RelativeWidth(20);
            dText.Borders = new Borders(new Pen(Colors.Black, 1,
                                  DashStyle.Solid), 10);
            dText.Paddings = new Paddings(5);

            // Blend stops go from position 0.0 to 1.0 in ascending order: blue, wheat, snow, red,
            // yellow.
            ColorBlend blend = new ColorBlend();
            blend.Add(Colors.Blue, 0.0f);
            blend.Add(Colors.Wheat, 0.3f);
            blend.Add(Colors.Snow, 0.5f);
            blend.Add(Colors.Red, 0.7f);
            blend.Add(Colors.Yellow, 1.0f);

            // The blend is drawn as a linear gradient at 35 degrees behind the decoration text.
            dText.Background = new Background(new
              LinearGradientBrush(blend, 35));
            dText.Style = normalStyle;
            dText.AddContent(Strings.Sections_Decoration +
                             Strings.Sections_Page);
            // Arabic page number inserted after the label, followed by a line break and filler
            // text.
            dText.AddPageNumber(PageNumberFormat.Arabic);
            dText.AddLineBreak();
            dText.AddContent(Strings.Shared_LoremIpsum1);

            // add a group
            IGroup group = section2.AddGroup();
            // Dash-dot border with 5 as its second argument, light blue-white fill and 5-unit
            // padding around all the body content.
            group.Borders = new Borders(new Pen(Colors.Black, 1,
               DashStyle.DashDot), 5);
            group.Paddings.All = 5;
            group.Background = new Background(new SolidColorBrush(
               new Color(250, 250, 255)));

            // add text
            IText gText = group.AddText();
            gText.Style = normalStyle;
            gText.Margins.Vertical = 20;
            gText.AddContent(Strings.Sections_StyledText1);
            gText.AddContent(Strings.Sections_StyledText2, redStyle);
            gText.AddContent(Strings.Sections_StyledText3);

            // add TOC levels and corresponding text

            // first level
            IText gTOCText0 = group.AddText();
            // Heading Level0 makes this text an entry at the first TOC level; its number "1" is
            // drawn in red.
            gTOCText0.Heading = TextHeading.Level0;
            gTOCText0.Style = blackLargeStyle;
            gTOCText0.Margins.Vertical = 5;
            gTOCText0.AddContent(Strings.Sections_Heading);
            gTOCText0.AddContent("1", redStyle);

            IText gText2 = group.AddText();
            gText2.Style = normalStyle;
            gText2.Alignment.Horizontal = Alignment.Justify;
            gText2.Margins.Vertical = 10;
            gText2.AddContent(Strings.Shared_LoremIpsum1 +
                              Strings.Shared_LoremIpsum2);

            IText gText3 = group.AddText();
            gText3.Style = normalStyle;
            gText3.Alignment.Horizontal = Alignment.Justify;
            gText3.Margins.Vertical = 10;
            gText3.AddContent(Strings.Shared_LoremIpsum1 +
                              Strings.Shared_LoremIpsum2);

            IText gText4 = group.AddText();
            gText4.Style = normalStyle;
            gText4.Alignment.Horizontal = Alignment.Justify;
            gText4.Margins.Vertical = 10;
            gText4.AddContent(Strings.Shared_LoremIpsum1 +
                              Strings.Shared_LoremIpsum2);

            // second level
            IText gTOCText = group.AddText();
            // Level1 heading, indented 20 units to match the second TOC level; "1.1" and "1.2"
            // follow this pattern.
            gTOCText.Heading = TextHeading.Level1;
            gTOCText.Style = blackLargeStyle;
            gTOCText.Margins.Vertical = 5;
            gTOCText.Margins.Left = 20;
            gTOCText.AddContent(Strings.Sections_Heading);
            gTOCText.AddContent("1.1", redStyle);

            IText gText5 = group.AddText();
            gText5.Style = normalStyle;
            gText5.Alignment.Horizontal = Alignment.Justify;
            gText5.Margins.Left = 20;
            gText5.Margins.Vertical = 10;
            gText5.AddContent(Strings.Shared_LoremIpsum1 +
                              Strings.Shared_LoremIpsum2);

            IText gText6 = group.AddText();
            gText6.Style = normalStyle;
            gText6.Alignment.Horizontal = Alignment.Justify;
            gText6.Margins.Left = 20;
            gText6.Margins.Vertical = 10;
            gText6.AddContent(Strings.Shared_LoremIpsum1 +
                              Strings.Shared_LoremIpsum2);

            IText gText7 = group.AddText();
            gText7.Style = normalStyle;
            gText7.Alignment.Horizontal = Alignment.Justify;
            gText7.Margins.Left = 20;
            gText7.Margins.Vertical = 10;
            gText7.AddContent(Strings.Shared_LoremIpsum1 +
                              Strings.Shared_LoremIpsum2);

            IText gTOCText2 = group.AddText();
            gTOCText2.Heading = TextHeading.Level1;
            gTOCText2.Style = blackLargeStyle;
            gTOCText2.Margins.Vertical = 5;
            gTOCText2.Margins.Left = 20;
            gTOCText2.AddContent(Strings.Sections_Heading);
            gTOCText2.AddContent("1.2", redStyle);

            IText gText8 = group.AddText();
            gText8.Style = normalStyle;
            gText8.Alignment.Horizontal = Alignment.Justify;
            gText8.Margins.Left = 20;
            gText8.Margins.Vertical = 10;
            gText8.AddContent(Strings.Shared_LoremIpsum1 +
                              Strings.Shared_LoremIpsum2);

            IText gText9 = group.AddText();
            gText9.Style = normalStyle;
            gText9.Alignment.Horizontal = Alignment.Justify;
            gText9.Margins.Left = 20;
            gText9.Margins.Vertical = 10;
            gText9.AddContent(Strings.Shared_LoremIpsum1 +
                              Strings.Shared_LoremIpsum2);

            IText gText10 = group.AddText();
            gText10.Style = normalStyle;
            gText10.Alignment.Horizontal = Alignment.Justify;
            gText10.Margins.Left = 20;
            gText10.Margins.Vertical = 10;
            gText10.AddContent(Strings.Shared_LoremIpsum1 +
                               Strings.Shared_LoremIpsum2);

            // third level
            IText gTOCText3 = group.AddText();
            // Level2 headings and their paragraphs are indented 40 units, the third step of the
            // outline.
            gTOCText3.Heading = TextHeading.Level2;
            gTOCText3.Style = blackLargeStyle;
            gTOCText3.Margins.Vertical = 5;
            gTOCText3.Margins.Left = 40;
            gTOCText3.AddContent(Strings.Sections_Heading);
            gTOCText3.AddContent("1.2.1", redStyle);

            IText gText11 = group.AddText();
            gText11.Style = normalStyle;
            gText11.Alignment.Horizontal = Alignment.Justify;
            gText11.Margins.Left = 40;
            gText11.Margins.Vertical = 10;
            gText11.AddContent(Strings.Shared_LoremIpsum1 +
                               Strings.Shared_LoremIpsum2);

            IText gText12 = group.AddText();
            gText12.Style = normalStyle;
            gText12.Alignment.Horizontal = Alignment.Justify;
            gText12.Margins.Left = 40;
            gText12.Margins.Vertical = 10;
            gText12.AddContent(Strings.Shared_LoremIpsum1 +
                               Strings.Shared_LoremIpsum2);

            IText gText13 = group.AddText();
            gText13.Style = normalStyle;
            gText13.Alignment.Horizontal = Alignment.Justify;
            gText13.Margins.Left = 40;
            gText13.Margins.Vertical = 10;
            gText13.AddContent(Strings.Shared_LoremIpsum1 +
                               Strings.Shared_LoremIpsum2);

            IText gTOCText4 = group.AddText();
            gTOCText4.Heading = TextHeading.Level2;
            gTOCText4.Style = blackLargeStyle;
            gTOCText4.Margins.Vertical = 5;
            gTOCText4.Margins.Left = 40;
            gTOCText4.AddContent(Strings.Sections_Heading);
            gTOCText4.AddContent("1.2.2", redStyle);

            IText gText14 = group.AddText();
            gText14.Style = normalStyle;
            gText14.Alignment.Horizontal = Alignment.Justify;
            gText14.Margins.Left = 40;
            gText14.Margins.Vertical = 10;
            gText14.AddContent(Strings.Shared_LoremIpsum1 +
                               Strings.Shared_LoremIpsum2);

            IText gText15 = group.AddText();
            gText15.Style = normalStyle;
            gText15.Alignment.Horizontal = Alignment.Justify;
            gText15.Margins.Left = 40;
            gText15.Margins.Vertical = 10;
            gText15.AddContent(Strings.Shared_LoremIpsum1 +
                               Strings.Shared_LoremIpsum2);

            IText gText16 = group.AddText();
            gText16.Style = normalStyle;
            gText16.Alignment.Horizontal = Alignment.Justify;
            gText16.Margins.Left = 40;
            gText16.Margins.Vertical = 10;
            gText16.AddContent(Strings.Shared_LoremIpsum1 +
                               Strings.Shared_LoremIpsum2);

            // back to level 0 again
            IText gTOCText5 = group.AddText();
            // Back to Level0 for chapter "2", with no left margin again.
            gTOCText5.Heading = TextHeading.Level0;
            gTOCText5.Style = blackLargeStyle;
            gTOCText5.Margins.Vertical = 5;
            gTOCText5.AddContent(Strings.Sections_Heading);
            gTOCText5.AddContent("2", redStyle);

            IText gText17 = group.AddText();
            gText17.Style = normalStyle;
            gText17.Alignment.Horizontal = Alignment.Justify;
            gText17.Margins.Vertical = 10;
            gText17.AddContent(Strings.Shared_LoremIpsum1 +
                               Strings.Shared_LoremIpsum2);

            IText gText18 = group.AddText();
            gText18.Style = normalStyle;
            gText18.Alignment.Horizontal = Alignment.Justify;
            gText18.Margins.Vertical = 10;
            gText18.AddContent(Strings.Shared_LoremIpsum1 +
                               Strings.Shared_LoremIpsum2);

            IText gText19 = group.AddText();
            gText19.Style = normalStyle;
            gText19.Alignment.Horizontal = Alignment.Justify;
            gText19.Margins.Vertical = 10;
            gText19.AddContent(Strings.Shared_LoremIpsum1 +
                               Strings.Shared_LoremIpsum2);

            // second level
            IText gTOCText6 = group.AddText();
            gTOCText6.Heading = TextHeading.Level1;
            gTOCText6.Style = blackLargeStyle;
            gTOCText6.Margins.Vertical = 5;
            gTOCText6.Margins.Left = 20;
            gTOCText6.AddContent(Strings.Sections_Heading);
            gTOCText6.AddContent("2.1", redStyle);

            IText gText20 = group.AddText();
            gText20.Style = normalStyle;
            gText20.Alignment.Horizontal = Alignment.Justify;
            gText20.Margins.Left = 20;
            gText20.Margins.Vertical = 10;
            gText20.AddContent(Strings.Shared_LoremIpsum1 +
                               Strings.Shared_LoremIpsum2);

            IText gText21 = group.AddText();
            gText21.Style = normalStyle;
            gText21.Alignment.Horizontal = Alignment.Justify;
            gText21.Margins.Left = 20;
            gText21.Margins.Vertical = 10;
            gText21.AddContent(Strings.Shared_LoremIpsum1 +
                               Strings.Shared_LoremIpsum2);

            IText gText22 = group.AddText();
            gText22.Style = normalStyle;
            gText22.Alignment.Horizontal = Alignment.Justify;
            gText22.Margins.Left = 20;
            gText22.Margins.Vertical = 10;
            gText22.AddContent(Strings.Shared_LoremIpsum1 +
                               Strings.Shared_LoremIpsum2);

            IText gTOCText7 = group.AddText();
            gTOCText7.Heading = TextHeading.Level1;
            gTOCText7.Style = blackLargeStyle;
            gTOCText7.Margins.Vertical = 5;
            gTOCText7.Margins.Left = 20;
            gTOCText7.AddContent(Strings.Sections_Heading);
            gTOCText7.AddContent("2.2", redStyle);

            IText gText23 = group.AddText();
            gText23.Style = normalStyle;
            gText23.Alignment.Horizontal = Alignment.Justify;
            gText23.Margins.Left = 20;
            gText23.Margins.Vertical = 10;
            gText23.AddContent(Strings.Shared_LoremIpsum1 +
                               Strings.Shared_LoremIpsum2);

            IText gText24 = group.AddText();
            gText24.Style = normalStyle;
            gText24.Alignment.Horizontal = Alignment.Justify;
            gText24.Margins.Left = 20;
            gText24.Margins.Vertical = 10;
            gText24.AddContent(Strings.Shared_LoremIpsum1 +
                               Strings.Shared_LoremIpsum2);

            IText gText25 = group.AddText();
            gText25.Style = normalStyle;
            gText25.Alignment.Horizontal = Alignment.Justify;
            gText25.Margins.Left = 20;
            gText25.Margins.Vertical = 10;
            gText25.AddContent(Strings.Shared_LoremIpsum1 +
                               Strings.Shared_LoremIpsum2);

            // add the targets for the document index

            IText gTextIndex = group.AddText();
            // The index-targets title is itself a Level0 heading, so it also appears in the TOC.
            gTextIndex.Style = blackLargeStyle;
            gTextIndex.Heading = TextHeading.Level0;
            gTextIndex.Margins.Bottom = 5;
            gTextIndex.AddContent(Strings.Sections_IndexTargets);

            IText gTextTarget1 = group.AddText();
            gTextTarget1.Style = normalStyle;
            gTextTarget1.Margins.Bottom = 5;
            // AddTarget with a name and entry text; the entry text is what the index in section 3
            // lists.
            gTextTarget1.AddTarget("Target1", Strings.Sections_Target + " 1...");
            gTextTarget1.AddContent(Strings.Sections_Target + " 1");

            IText gTextTarget2 = group.AddText();
            gTextTarget2.Style = normalStyle;
            gTextTarget2.Margins.Bottom = 5;
            gTextTarget2.AddTarget("Target2", Strings.Sections_Target + " 2...");
            gTextTarget2.AddContent(Strings.Sections_Target + " 2");

            IText gTextTarget3 = group.AddText();
            gTextTarget3.Style = normalStyle;
            gTextTarget3.Margins.Bottom = 5;
            // Unlike the others, this entry text joins two parts with a colon; the index in
            // section 3 defines two levels with different styles.
            gTextTarget3.AddTarget("Target2.1", Strings.Sections_Target + " 2...:"
                + Strings.Sections_Target + " 2.1...");
            gTextTarget3.AddContent(Strings.Sections_Target + " 2.1");

            IText gTextTarget4 = group.AddText();
            gTextTarget4.Style = normalStyle;
            gTextTarget4.Margins.Bottom = 5;
            gTextTarget4.AddTarget("Target3", Strings.Sections_Target + " 3...");
            gTextTarget4.AddContent(Strings.Sections_Target + " 3");

            // add a stretcher
            // this will stretch the group to fill out a complete page
            group.AddStretcher();

            // add a stand-alone page to section 2
            ISectionPage page = section2.AddPage(500, 300);
            // The stand-alone page is 500 by 300 units and marked Blank; its text at 100,100
            // turned -20 degrees is a Level0 heading.
            page.Blank = true;

            // add text
            IText pText = page.AddText(100, 100, -20);
            pText.Style = blueLargeStyle;
            pText.Heading = TextHeading.Level0;
            pText.Margins.Bottom = 5;
            pText.AddContent(Strings.Sections_StandAlonePage);

            // add another section
            ISection section3 = report.AddSection();
            // Section 3 holds the index; its title is a Level0 heading and so appears in the TOC
            // as well.
            section3.PageSize = PageSizes.Letter;
            section3.PageMargins.All = 35;

            // in this section we add the document index

            IText text1 = section3.AddText();
            text1.Style = blueLargeStyle;
            text1.Heading = TextHeading.Level0;
            text1.Margins.Top = 10;
            text1.Margins.Bottom = 15;
            text1.AddContent(Strings.Sections_Index);

            // Alphabet letters are right-aligned in the large blue style with a 20-unit left
            // indent.
            IIndex index = section3.AddIndex();
            index.Alphabet.Alignment = AlphabetAlignment.Right;
            index.Alphabet.Style = blueLargeStyle;
            index.Alphabet.Indents.Left = 20;

            // Two index levels: level 0 in normal style, level 1 red and indented 10 units on the
            // left.
            IIndexLevel iLevel0 = index.AddLevel();
            iLevel0.Style = normalStyle;
            iLevel0.Indents.Right = 25;
            iLevel0.Indents.Bottom = 5;

            IIndexLevel iLevel1 = index.AddLevel();
            iLevel1.Style = redStyle;
            iLevel1.Indents.Left = 10;
            iLevel1.Indents.Right = 30;
            iLevel1.Indents.Bottom = 5;

            this.PublishReport();
            this.OpenReport();
        }

        /// <summary>
        /// Builds a stretched segment with two headers, a footer and a nested subsegment holding 19
        /// items of random length.
        /// </summary>
        private void Segments_Click(object sender, EventArgs e)
        {
            this.SetupReportInfo(Strings.Segments_Title);

            // add general text
            IText text = section.AddText();
            text.Style = normalStyle;
            text.Margins.Bottom = 5;
            text.AddContent(Strings.Segments_Segment);

            // add a segment
            ISegment segment = section.AddSegment();
            segment.Borders = new Borders(Pens.Black, 5);
            segment.Margins.Vertical = 5;
            segment.Paddings.All = 5;
            segment.Background = new Background(new Color(240, 240, 220));
            // Stretch is set only on the outer segment, not on the subsegment.
            segment.Stretch = true;

            // add a header
            ISegmentHeader header = segment.AddHeader();
            // The first header has Repeat off; the second header leaves it at the default.
            header.Repeat = false;
            header.Borders = new Borders(Pens.Black, 5);
            header.Paddings.All = 5;
            header.Background = new Background(Brushes.LightSkyBlue);

            // add text
            text = header.AddText();
            text.Style = normalStyle;
            text.AddContent(Strings.Segments_SegmentHeader + " 1");

            // add another header
            ISegmentHeader header2 = segment.AddHeader();
            header2.Borders = new Borders(Pens.Black, 5);
            header2.Paddings.All = 5;
            header2.Background = new Background(Brushes.LightSkyBlue);

            // add text
            text = header2.AddText();
            text.Style = normalStyle;
            text.AddContent(Strings.Segments_SegmentHeader + " 2");

            // add a footer
            ISegmentFooter footer = segment.AddFooter();
            footer.Borders = new Borders(Pens.Black, 5);
            footer.Paddings.All = 5;
            footer.Background = new Background(Brushes.LightSeaGreen);

            // add text
            text = footer.AddText();
            text.Style = normalStyle;
            text.AddContent(Strings.Segments_SegmentFooter);

            // add text
            text = segment.AddText();
            text.Style = normalStyle;
            text.Margins.Top = 10;
            text.Margins.Bottom = 5;
            text.AddContent(Strings.Segments_Subsegment);

            // add a subsegment
            ISegment subSegment = segment.AddSegment();
            // Dash-dot border and ivory fill distinguish the subsegment from the outer beige
            // segment.
            subSegment.Borders = new Borders(new Pen(Colors.Black, 1,
                                       DashStyle.DashDot), 5);
            subSegment.Margins.Vertical = 5;
            subSegment.Paddings.All = 5;
            subSegment.Background = new Background(Brushes.Ivory);

            // add a subheader
            ISegmentHeader header3 = subSegment.AddHeader();
            // The subsegment header has Repeat switched on.
            header3.Repeat = true;
            header3.Borders = new Borders(Pens.Black, 5);
            header3.Paddings.All = 5;
            header3.Background = new Background(Brushes.BurlyWood);

            // add text
            text = header3.AddText();
            text.Style = normalStyle;
            text.AddContent(Strings.Segments_SubsegmentHeader);

            // add content
            Random rnd = new Random();

            // i runs 1 to 19; each item then gets 0 to 4 extra lines from rnd.Next(5), so the
            // content length varies per run.
            for (int i = 1; i < 20; i++)
            {
                text = subSegment.AddText();
                text.Style = normalStyle;
                text.Alignment.Horizontal = Alignment.Justify;
                text.Margins.All = 5;
                text.AddContent(Strings.Shared_Item);
                text.AddContent(i.ToString() + ". ", redSubscriptStyle);
                text.AddContent(Strings.Shared_LoremIpsum1 +
                                Strings.Shared_LoremIpsum2);

                int j = 0;
                int rem = rnd.Next(5);

                while (j < rem)
                {
                    ++j;
                    text.AddLineBreak();
                    text.AddContent(Strings.Shared_ExtraTextLine);
                    text.AddContent(j.ToString(), redSubscriptStyle);
                }
            }

            this.PublishReport();
            this.OpenReport();
        }

        /// <summary>
        /// Places vector shapes and rotated labels on a site: rectangle, line, ellipse, polyline,
        /// polygon, pie, path and arc, each with its own pen.
        /// </summary>
        private void Shapes_Click(object sender, EventArgs e)
        {
            this.SetupReportInfo(Strings.Shapes_Title);

            // add general text
            IText text = section.AddText();
            text.Style = normalStyle;
            text.Margins.Bottom = 5;
            text.AddContent(Strings.Shapes_Shapes);

            // add a site
            ISite site = section.AddSite();
            site.Borders = new Borders(Pens.Black, 5);
            site.Margins.Vertical = 5;
            site.Paddings.All = 5;
            site.Background = new Background(new Color(240, 240, 220));

            // add a rectangle
            IRectangle rectangle = site.Shapes.AddRectangle();
            rectangle.Pen = new Pen(Colors.Red, 5);
            rectangle.Brush = new
              SolidColorBrush(new Color(255, 240, 240));
            rectangle.X = 30;
            rectangle.Y = 30;
            rectangle.Width = 150;
            rectangle.Height = 100;
            // Corner radius 5 and a 15-degree rotation; the label below shares the 15-degree
            // angle.
            rectangle.Radius = 5;
            rectangle.Angle = 15;

            // add label for rectangle
            ILabel rectangleLabel = site.Shapes.AddLabel();
            rectangleLabel.Font = new Font(Strings.Shared_FontName, 12);
            rectangleLabel.Brush = Brushes.Black;
            rectangleLabel.X = 60;
            rectangleLabel.Y = 30;
            rectangleLabel.Text = Strings.Shapes_Rectangle;
            // Labels are separate shapes positioned near their figure, not attached to it.
            rectangleLabel.Angle = 15;

            // add a line
            ILine line = site.Shapes.AddLine();
            line.Pen = new Pen(Colors.Green, 5);
            line.X1 = 220;
            line.Y1 = 30;
            line.X2 = 320;
            line.Y2 = 130;

            // add label for line
            ILabel lineLabel = site.Shapes.AddLabel();
            lineLabel.Font = new Font(Strings.Shared_FontName, 12);
            lineLabel.Brush = Brushes.Black;
            lineLabel.X = 250;
            lineLabel.Y = 35;
            lineLabel.Text = Strings.Shapes_Line;
            // Forty-five degrees, matching the line from 220,30 to 320,130 which rises 100 for 100
            // across.
            lineLabel.Angle = 45;

            // add an ellipse
            IEllipse ellipse = site.Shapes.AddEllipse();
            ellipse.Pen = new Pen(Colors.Blue, 5);
            ellipse.Brush = new
              SolidColorBrush(new Color(240, 240, 255));
            ellipse.X = 350;
            ellipse.Y = 30;
            ellipse.Width = 150;
            ellipse.Height = 100;
            // Ellipse and its label are both turned -20 degrees.
            ellipse.Angle = -20;

            // add label for ellipse
            ILabel ellipseLabel = site.Shapes.AddLabel();
            ellipseLabel.Font = new Font(Strings.Shared_FontName, 12);
            ellipseLabel.Brush = Brushes.Black;
            ellipseLabel.X = 400;
            ellipseLabel.Y = 80;
            ellipseLabel.Text = Strings.Shapes_Ellipse;
            ellipseLabel.Angle = -20;

            // add a polyline
            IPolyline polyline = site.Shapes.AddPolyline();
            polyline.Pen = new Pen(Colors.Green, 5, DashStyle.Dash);
            // Five points joined by a dashed green line; the polyline is left open.
            polyline.Points = new Point[]
                                {
                                  new Point(30,200),
                                  new Point(185,220),
                                  new Point(150,350),
                                  new Point(125,260),
                                  new Point(70,300)
                                  };

            // add label for polyline
            ILabel polylineLabel = site.Shapes.AddLabel();
            polylineLabel.Font = new Font(Strings.Shared_FontName, 12);
            polylineLabel.Brush = Brushes.Black;
            polylineLabel.X = 70;
            polylineLabel.Y = 220;
            polylineLabel.Text = Strings.Shapes_Polyline;
            polylineLabel.Angle = 5;

            // add a polygon
            IPolygon polygon = site.Shapes.AddPolygon();
            polygon.Pen = new Pen(Colors.Goldenrod, 5);
            polygon.Brush = new
              SolidColorBrush(new Color(250, 250, 245));
            // Four points; the polygon is filled with the pale brush.
            polygon.Points = new Point[]
                               {
                                 new Point(230,200),
                                 new Point(385,220),
                                 new Point(350,350),
                                 new Point(270,300)
                                 };

            // add label for polygon
            ILabel polygonLabel = site.Shapes.AddLabel();
            polygonLabel.Font = new Font(Strings.Shared_FontName, 12);
            polygonLabel.Brush = Brushes.Black;
            polygonLabel.X = 270;
            polygonLabel.Y = 220;
            polygonLabel.Text = Strings.Shapes_Polygon;
            polygonLabel.Angle = 5;

            // add a pie
            IPie pie = site.Shapes.AddPie();
            pie.Pen = new Pen(Colors.DarkOrchid, 5);
            pie.Brush = new
              SolidColorBrush(new Color(250, 230, 250));
            pie.X = 400;
            pie.Y = 230;
            pie.Width = 100;
            pie.Height = 100;
            // Starts at -45 degrees and ends at 265, so the pie covers 265 - (-45) = 310 degrees
            // of the circle.
            pie.StartAngle = -45;
            pie.EndAngle = 265;

            // add label for pie
            ILabel pieLabel = site.Shapes.AddLabel();
            pieLabel.Font = new Font(Strings.Shared_FontName, 12);
            pieLabel.Brush = Brushes.Black;
            pieLabel.X = 450;
            pieLabel.Y = 290;
            pieLabel.Text = Strings.Shapes_Pie;
            pieLabel.Angle = -40;

            // add a path
            IPath path = site.Shapes.AddPath();
            path.Pen = new Pen(Colors.DarkBlue, 5, DashStyle.Dot);
            path.Brush = new
              SolidColorBrush(new Color(250, 250, 245));

            // Starts at 100,400 and draws a straight segment to 300,500 before the curves.
            path.MoveTo(100, 400);
            path.LineTo(300, 500);
            // Each CurveTo takes three coordinate pairs; the second curve ends at 150,600.
            path.CurveTo(120, 560, 100, 520, 70, 480);
            path.CurveTo(320, 360, 200, 320, 150, 600);
            // Closes the figure back to the MoveTo point at 100,400, so the brush can fill it.
            path.ClosePath();

            // add label for path
            ILabel pathLabel = site.Shapes.AddLabel();
            pathLabel.Font = new Font(Strings.Shared_FontName, 12);
            pathLabel.Brush = Brushes.Black;
            pathLabel.X = 140;
            pathLabel.Y = 460;
            pathLabel.Text = Strings.Shapes_Path;

            // add an arc
            IArc arc = site.Shapes.AddArc();
            arc.Pen = new Pen(Colors.Red, 5);
            arc.X = 370;
            arc.Y = 420;
            arc.Width = 100;
            arc.Height = 100;
            arc.StartAngle = -45;
            // Same -45 to 265 range as the pie, drawn with the pen only.
            arc.EndAngle = 265;

            // add label for arc
            ILabel arcLabel = site.Shapes.AddLabel();
            arcLabel.Font = new Font(Strings.Shared_FontName, 12);
            arcLabel.Brush = Brushes.Black;
            arcLabel.X = 430;
            arcLabel.Y = 415;
            arcLabel.Text = Strings.Shapes_Arc;
            arcLabel.Angle = 15;

            this.PublishReport();
            this.OpenReport();
        }

        /// <summary>
        /// Looks up a certificate in the current user's personal store and, if one is found, sets
        /// it with reason, location and contact on the PDF signature before publishing.
        /// </summary>
        private void Signature_Click(object sender, EventArgs e)
        {
            this.SetupReportInfo(Strings.Signature_Title);

            // This PFX file was generated by OpenSSL.
            // To generate the PFX file with Certificate personal information (exchange) use one of the following commands:
            // OpenSSL: openssl pkcs12 -export -out mycert.pfx -inkey mykey.key -in mycert.cer
            // To generate a PFX file without Certificate personal information use the following command:
            // OpenSSL: openssl cert2spc mycert.cer mckey.key mycert.pfx
            // Then, run to use .NET to generate an SPC file:
            // .NET: pvk2pfx /pfx mycert.pfx /spc mycert.spc

            // First check our certificate store for the certificate
            X509Store store = new X509Store(StoreName.My, StoreLocation.CurrentUser);

            // Read-only access is enough because the store is only searched.
            store.Open(OpenFlags.ReadOnly);

            // Searches by subject name; the final true restricts results to certificates that pass
            // validation, so an expired or untrusted match is not returned.
            X509Certificate2Collection col = store.Certificates.Find(
                                                    X509FindType.FindBySubjectName,
                                                    "MyCert1", true);

            // The store is closed right after the search; the found certificate objects remain in
            // the collection.
            store.Close();

            // With no match the user gets a warning and the handler returns; SetupReportInfo has
            // already replaced the report, but nothing is published.
            if (col.Count == 0)
            {
                MessageBox.Show(Strings.Signature_ErrorText, Strings.Signature_ErrorTitle,
                                MessageBoxButtons.OK, MessageBoxIcon.Warning);

                return;
            }

            // Setup the digital signture preferences on the report
            report.Preferences.PDF.Signature.Certificate = col[0];
            // The first match, col[0], is used when more than one certificate is found.
            report.Preferences.PDF.Signature.Reason = Strings.Signature_Agree;
            report.Preferences.PDF.Signature.Location = Strings.Signature_USA;
            report.Preferences.PDF.Signature.ContactInfo = Strings.Signature_Phone;

            // The visible content is a single paragraph added after the signature settings.
            AddContentToReport(Strings.Signature_Signed);

            this.PublishReport();
            this.OpenReport();
        }

        /// <summary>
        /// Places three paragraphs at absolute positions on a site, two of them rotated; each
        /// paragraph's red prefix names its own left, top and angle values.
        /// </summary>
        private void Site_Click(object sender, EventArgs e)
        {
            this.SetupReportInfo(Strings.Site_Title);

            // add general text
            IText text = section.AddText();
            text.Style = normalStyle;
            text.Margins.Bottom = 5;
            text.AddContent(Strings.Site_Site);

            // add a site
            ISite site = section.AddSite();
            site.Borders = new Borders(Pens.Black, 5);
            site.Margins.Vertical = 5;
            site.Paddings.All = 5;
            site.Background = new Background(new Color(240, 240, 220));

            // add text located at default coordinates
            text = site.AddText(10, 10);
            // Text at left 10, top 10 without an angle, 200 units wide.
            text.Width = new FixedWidth(200);
            text.Style = normalStyle;
            text.Alignment.Horizontal = Alignment.Justify;
            text.Margins.All = 10;
            text.AddContent("(" + Strings.Site_Left + ":10, " + Strings.Site_Top +
                                ":10) ", redStyle);
            text.AddContent(Strings.Shared_LoremIpsum1 +
                            Strings.Shared_LoremIpsum2);

            // add text located at given coordinates
            text = site.AddText(150, 150, 45);
            // Placed at 150,150 and turned 45 degrees; it overlaps the first paragraph's area.
            text.Width = new FixedWidth(200);
            text.Style = normalStyle;
            text.Alignment.Horizontal = Alignment.Justify;
            text.Margins.All = 10;
            text.AddContent("(" + Strings.Site_Left + ":150, " +
                            Strings.Site_Top + ":150, " +
                            Strings.Site_Angle + ":45) ", redStyle);
            text.AddContent(Strings.Shared_LoremIpsum1 +
                            Strings.Shared_LoremIpsum2);

            // add text located at given coordinates
            text = site.AddText(250, 100, -15);
            // At 250,100 turned -15 degrees; the angle argument accepts negative values.
            text.Width = new FixedWidth(200);
            text.Style = normalStyle;
            text.Alignment.Horizontal = Alignment.Justify;
            text.Margins.All = 10;
            text.AddContent("(" + Strings.Site_Left + ":250, " +
                            Strings.Site_Top + ":100, " +
                            Strings.Site_Angle + ":-15) ", redStyle);
            text.AddContent(Strings.Shared_LoremIpsum1 +
                            Strings.Shared_LoremIpsum2);

            this.PublishReport();
            this.OpenReport();
        }

        /// <summary>
        /// Builds a table with header, footer and divider, two fixed rows and twelve more rows of
        /// random length.
        /// </summary>
        private void Table_Click(object sender, EventArgs e)
        {
            this.SetupReportInfo(Strings.Table_Title);

            // add general text
            IText text = section.AddText();
            text.Style = normalStyle;
            text.Margins.Bottom = 5;
            text.AddContent(Strings.Table_Table);

            // add a table
            ITable table = section.AddTable();
            table.Background = new Background(new Color(240, 240, 220));
            table.Borders = new Borders(Pens.Black);
            table.Margins.Top = 5;
            table.Margins.Bottom = 5;

            // customize header
            ITableHeader header = table.Header;
            // Header and footer are each 35 units high with Repeat switched on; the divider is 20
            // high and marked inner.
            header.Height = new FixedHeight(35);
            header.Repeat = true;

            // add cell to header
            ITableCell hCell = header.AddCell();
            hCell.Borders = new Borders(Pens.Black);
            hCell.Background = new Background(new Color(220, 240, 240));
            hCell.Alignment.Vertical = Alignment.Middle;

            // add text to cell
            text = hCell.AddText();
            text.Style = normalStyle;
            text.Alignment = TextAlignment.Center;
            text.AddContent(Strings.Table_TableHeader);

            // customize footer
            ITableFooter footer = table.Footer;
            footer.Height = new FixedHeight(35);
            footer.Repeat = true;

            // add cell to footer
            ITableCell fCell = footer.AddCell();
            fCell.Borders = new Borders(Pens.Black);
            fCell.Background = new Background(new Color(220, 220, 240));
            fCell.Alignment.Vertical = Alignment.Middle;

            // add text to cell
            text = fCell.AddText();
            text.Style = normalStyle;
            text.Alignment = TextAlignment.Center;
            text.AddContent(Strings.Table_TableFooter);

            // customize divider
            ITableDivider divider = table.Divider;
            divider.Height = new FixedHeight(20);
            divider.Inner = true;

            // add cell to divider
            ITableCell dCell = divider.AddCell();
            dCell.Borders = new Borders(Pens.Black);
            dCell.Background = new Background(Brushes.White);
            dCell.Alignment.Vertical = Alignment.Middle;

            // add text to cell
            text = dCell.AddText();
            text.Style = normalStyle;
            text.Alignment = TextAlignment.Center;
            text.AddContent(Strings.Table_TableDivider);

            // add row with cells
            ITableRow row = table.AddRow();

            ITableCell cell = row.AddCell();
            // Cell widths 30 and 70 in two-cell rows; the single cell in row 2 takes 100.
            cell.Width = new RelativeWidth(30);
            cell.Borders = new Borders(Pens.Black);
            cell.Alignment.Vertical = Alignment.Middle;
            cell.Paddings.All = 5;

            text = cell.AddText();
            text.Style = normalStyle;
            text.Alignment.Horizontal = Alignment.Center;
            text.AddContent(Strings.Shared_Row);
            text.AddContent("1", redSubscriptStyle);
            text.AddContent(Strings.Shared_Cell);
            text.AddContent("1", redSubscriptStyle);

            ITableCell cell2 = row.AddCell();
            cell2.Width = new RelativeWidth(70);
            cell2.Borders = new Borders(Pens.Black);
            cell2.Background = new Background(Brushes.White);
            cell2.Paddings.All = 5;

            text = cell2.AddText();
            text.Style = normalStyle;
            text.Margins.Bottom = 5;
            text.AddContent(Strings.Shared_Row);
            text.AddContent("1", redSubscriptStyle);
            text.AddContent(Strings.Shared_Cell);
            text.AddContent("2", redSubscriptStyle);

            IImage img = cell2.AddImage(new
              Infragistics.Documents.Reports.Graphics.Image(Application.StartupPath.TrimEnd(_binSuffix) + "Resources\\image.jpg"));
            // RelativeWidth 100 with KeepRatio scales the image to the cell width and keeps its
            // proportions.
            img.Width = new RelativeWidth(100);
            img.KeepRatio = true;

            ITableRow row2 = table.AddRow();

            ITableCell cell3 = row2.AddCell();
            // A single cell at 100 percent holds a label and a justified paragraph.
            cell3.Width = new RelativeWidth(100);
            cell3.Borders = new Borders(Pens.Black);
            cell3.Paddings.All = 5;

            text = cell3.AddText();
            text.Style = normalStyle;
            text.Margins.Bottom = 5;
            text.AddContent(Strings.Shared_Row);
            text.AddContent("2", redSubscriptStyle);
            text.AddContent(Strings.Shared_Cell);
            text.AddContent("1", redSubscriptStyle);

            text = cell3.AddText();
            text.Style = normalStyle;
            text.Alignment.Horizontal = Alignment.Justify;
            text.AddContent(Strings.Shared_LoremIpsum1 +
                            Strings.Shared_LoremIpsum2);

            Random rnd = new Random();

            // Rows 3 to 14, twelve in all; each second cell gets 0 to 4 extra lines from
            // rnd.Next(5).
            for (int i = 3; i < 15; i++)
            {
                ITableRow row3 = table.AddRow();

                ITableCell cell4 = row3.AddCell();
                cell4.Width = new RelativeWidth(30);
                cell4.Borders = new Borders(Pens.Black);
                cell4.Alignment.Vertical = Alignment.Middle;
                cell4.Paddings.All = 5;

                text = cell4.AddText();
                text.Style = normalStyle;
                text.Alignment.Horizontal = Alignment.Center;
                text.AddContent(Strings.Shared_Row);
                text.AddContent(i.ToString(), redSubscriptStyle);
                text.AddContent(Strings.Shared_Cell);
                text.AddContent("1", redSubscriptStyle);

                ITableCell cell5 = row3.AddCell();
                cell5.Width = new RelativeWidth(70);
                cell5.Borders = new Borders(Pens.Black);
                cell5.Alignment.Vertical = Alignment.Middle;
                cell5.Paddings.All = 5;

                text = cell5.AddText();
                text.Style = normalStyle;
                text.Margins.Bottom = 5;
                text.AddContent(Strings.Shared_Row);
                text.AddContent(i.ToString(), redSubscriptStyle);
                text.AddContent(Strings.Shared_Cell);
                text.AddContent("2", redSubscriptStyle);

                text = cell5.AddText();
                text.Style = normalStyle;
                text.AddContent(Strings.Shared_LoremIpsum1 +
                                Strings.Shared_LoremIpsum2);

                int j = 0;
                int rem = rnd.Next(5);

                while (j < rem)
                {
                    ++j;
                    text.AddLineBreak();
                    text.AddContent(Strings.Shared_ExtraTextLine);
                    text.AddContent(j.ToString(), redSubscriptStyle);
                }
            }

            this.PublishReport();
            this.OpenReport();
        }

        /// <summary>
        /// Uses a one-row table to put two columns of paragraphs side by side: alignment samples on
        /// the left, style, drop cap and image samples on the right.
        /// </summary>
        private void TextButton_Click(object sender, EventArgs e)
        {
            this.SetupReportInfo(Strings.Text_Title);

            // add a table
            ITableRow tableRow = section.AddTable().AddRow();

            // First cell of the row (left aligned text)
            ITableCell tableCell1 = tableRow.AddCell();
            // Margin on the inner sides (right of the first cell, left of the second) separates
            // the two columns.
            tableCell1.Margins.Right = 10;

            // add content in new cell
            IText text = tableCell1.AddText();
            text.Style = normalStyle;
            text.AddContent(Strings.Text_LeftAligned);

            // add more content in new cell
            IText text2 = tableCell1.AddText();
            text2.Style = normalStyle;
            // Each sample paragraph uses interval 2, a thin dark blue frame, 10-unit paddings and
            // the beige fill, so only alignment or one feature varies.
            text2.Interval = 2;
            text2.Indents.First = 50;
            text2.Borders = new Borders(new Pen(Colors.DarkBlue, 1,
                DashStyle.Solid));
            text2.Margins.Vertical = 10;
            text2.Paddings.All = 10;
            text2.Background = new Background(new Color(240, 240, 220));
            // Left, right, center and justify are shown in order; the centered sample below does
            // not set a first-line indent.
            text2.Alignment = TextAlignment.Left;
            text2.AddContent(Strings.Shared_LoremIpsum1 +
                             Strings.Shared_LoremIpsum2);

            // add content in new cell
            IText text3 = tableCell1.AddText();
            text3.Style = normalStyle;
            text3.AddContent(Strings.Text_RightAligned);

            // add more content in new cell
            IText text4 = tableCell1.AddText();
            text4.Style = normalStyle;
            text4.Interval = 2;
            text4.Indents.First = 50;
            text4.Borders = new Borders(new Pen(Colors.DarkBlue, 1,
               DashStyle.Solid));
            text4.Margins.Vertical = 10;
            text4.Paddings.All = 10;
            text4.Background = new Background(new Color(240, 240, 220));
            text4.Alignment = TextAlignment.Right;
            text4.AddContent(Strings.Shared_LoremIpsum1 +
               Strings.Shared_LoremIpsum2);

            // add content in new cell
            IText text5 = tableCell1.AddText();
            text5.Style = normalStyle;
            text5.AddContent(Strings.Text_Centered);

            // add more content in new cell
            IText text6 = tableCell1.AddText();
            text6.Style = normalStyle;
            text6.Interval = 2;
            text6.Borders = new Borders(new Pen(Colors.DarkBlue, 1,
                DashStyle.Solid));
            text6.Margins.Vertical = 10;
            text6.Paddings.All = 10;
            text6.Background = new Background(new Color(240, 240, 220));
            text6.Alignment = TextAlignment.Center;
            text6.AddContent(Strings.Shared_LoremIpsum1 +
               Strings.Shared_LoremIpsum2);

            // add content in new cell
            IText text7 = tableCell1.AddText();
            text7.Style = normalStyle;
            text7.AddContent(Strings.Text_Justified);

            // add more content in new cell
            IText text8 = tableCell1.AddText();
            text8.Style = normalStyle;
            text8.Interval = 2;
            text8.Indents.First = 50;
            text8.Borders = new Borders(new Pen(Colors.DarkBlue, 1,
                    DashStyle.Solid));
            text8.Margins.Vertical = 10;
            text8.Paddings.All = 10;
            text8.Background = new Background(new Color(240, 240, 220));
            text8.Alignment = TextAlignment.Justify;
            text8.AddContent(Strings.Shared_LoremIpsum1 +
                             Strings.Shared_LoremIpsum2);

            // Second cell of the row (different text styles)
            ITableCell tableCell2 = tableRow.AddCell();
            tableCell2.Margins.Left = 10;

            // add content in new cell
            IText text9 = tableCell2.AddText();
            text9.Style = normalStyle;
            text9.AddContent(Strings.Text_MultipleStyles);

            // add more content in new cell
            IText text10 = tableCell2.AddText();
            text10.Style = normalStyle;
            text10.Interval = 2;
            text10.Indents.First = 50;
            text10.Borders = new Borders(new Pen(Colors.DarkBlue, 1,
                DashStyle.Solid));
            text10.Margins.Vertical = 10;
            text10.Paddings.All = 10;
            text10.Background = new Background(new Color(240, 240, 220));
            text10.Alignment = TextAlignment.Justify;
            text10.AddContent(Strings.Shared_LoremIpsum1);
            // The second lorem ipsum part uses greenStyle, showing two styles in one paragraph.
            text10.AddContent(Strings.Shared_LoremIpsum2, greenStyle);

            // add content in new cell
            IText text11 = tableCell2.AddText();
            text11.Style = normalStyle;
            text11.AddContent(Strings.Text_DropCap);

            // add more content in new cell
            IText text12 = tableCell2.AddText();
            text12.Style = normalStyle;
            text12.Interval = 2;
            text12.Borders = new Borders(new Pen(Colors.DarkBlue, 1,
                DashStyle.Solid));
            text12.Margins.Vertical = 10;
            text12.Paddings.All = 10;
            text12.Background = new Background(new Color(240, 240, 220));
            text12.Alignment = TextAlignment.Justify;

            // The drop cap uses its own red 25-point style and a 5-unit gap on its right; it is
            // assigned before content is added.
            FirstLetter firstLetter = new FirstLetter();
            firstLetter.Style = new Style(new Font(Strings.Shared_FontName, 25), Brushes.Red);
            firstLetter.Indents.Right = 5;
            text12.FirstLetter = firstLetter;

            text12.AddContent(Strings.Shared_LoremIpsum1 +
                              Strings.Shared_LoremIpsum2);

            // add content in new cell
            IText text13 = tableCell2.AddText();
            text13.Style = normalStyle;
            text13.AddContent(Strings.Text_WrappedImage);

            // add more content in new cell
            IText text14 = tableCell2.AddText();
            text14.Style = normalStyle;
            text14.Interval = 2;
            text14.Borders = new Borders(new Pen(Colors.DarkBlue, 1,
                DashStyle.Solid));
            text14.Margins.Vertical = 10;
            text14.Paddings.All = 10;
            text14.Background = new Background(new Color(240, 240, 220));
            text14.Alignment = TextAlignment.Justify;
            // This overload adds the image at 60 by 35 with 5-unit indents and right alignment
            // before the text.
            text14.AddContent(new
              Infragistics.Documents.Reports.Graphics.Image(Application.StartupPath.TrimEnd(_binSuffix) + "Resources\\image.jpg"),
              new Size(60, 35), new Indents(5),
                 ImageAlignment.Right);
            text14.AddContent(Strings.Shared_LoremIpsum1 +
                              Strings.Shared_LoremIpsum2);

            // add content in new cell
            IText text15 = tableCell2.AddText();
            text15.Style = normalStyle;
            text15.AddContent(Strings.Text_InlineImage);

            // add more content in new cell
            IText text16 = tableCell2.AddText();
            text16.Style = normalStyle;
            text16.Interval = 2;
            text16.Indents.First = 50;
            text16.Borders = new Borders(new Pen(Colors.DarkBlue, 1,
                DashStyle.Solid));
            text16.Margins.Vertical = 10;
            text16.Paddings.All = 10;
            text16.Background = new Background(new Color(240, 240, 220));
            text16.Alignment = TextAlignment.Justify;
            text16.AddContent(Strings.Shared_LoremIpsum1);
            // Same image call between the two text parts, this time left-aligned.
            text16.AddContent(new
              Infragistics.Documents.Reports.Graphics.Image(Application.StartupPath.TrimEnd(_binSuffix) + "Resources\\image.jpg"),
              new Size(60, 35), new Indents(5),
                 ImageAlignment.Left);
            text16.AddContent(Strings.Shared_LoremIpsum2);

            this.PublishReport();
            this.OpenReport();
        }

        /// <summary>
        /// Puts a very large number on each of three pages, generates the page projections to save
        /// thumbnails, then publishes and opens the document.
        /// </summary>
        private void Thumbnails_Click(object sender, EventArgs e)
        {
            this.SetupReportInfo(Strings.Thumbnails_Title);

            // 450-point bold font with a 15-degree yellow-to-red gradient.
            Style style = new Style(new Font(Strings.Shared_FontName, 450, Infragistics.Documents.Reports.Graphics.FontStyle.Bold),
              new LinearGradientBrush(Colors.Yellow, Colors.Red, 15));

            // Three pages numbered 1 to 3.
            for (int i = 1; i < 4; i++)
            {
                IText text = section.AddText();
                text.Style = style;
                text.Margins.Top = 100;
                text.Alignment = TextAlignment.Center;
                text.AddContent(i.ToString());

                // A page break follows only the first two texts, so no blank page comes after the
                // third.
                if (i < 3)
                {
                    section.AddPageBreak();
                }
            }

            // Generate lays out the report into projection pages that the loop below can pass on
            // one at a time.
            IProjectionPageCollection pages = report.Generate();
            // 0.25 is passed with every page; pageNumber starts at 1 and goes up once per page.
            float scale = 0.25f;
            int pageNumber = 1;

            foreach (IProjectionPage page in pages)
            {
                // The PNG and EMF calls each receive the same page, scale and 1-based page number.
                ThumbnailsExample.SavePNG(page, scale, pageNumber);
                ThumbnailsExample.SaveEMF(page, scale, pageNumber);
                pageNumber++;
            }

            // Publish runs after Generate on the same report instance.
            this.PublishReport();
            this.OpenReport();
        }

        /// <summary>
        /// Builds a tree with a lavender root caption and three beige child captions linked by blue
        /// lines.
        /// </summary>
        private void Tree_Click(object sender, EventArgs e)
        {
            this.SetupReportInfo(Strings.Tree_Title);

            // add general text
            IText text = section.AddText();
            text.Style = normalStyle;
            text.Margins.Bottom = 5;
            text.AddContent(Strings.Tree_Tree);

            // add a tree
            ITree tree = section.AddTree();

            // customize root node
            INode node = tree.Root;
            node.Caption.Width = new FixedWidth(200);
            node.Caption.Borders = new Borders(Pens.Black, 10);
            node.Caption.Paddings = new Paddings(5);
            node.Caption.Background = new Background(Colors.Lavender);
            // Indent 20, interval 5 and blue lines are set on the root node; the same values
            // appear in the tree pattern of Patterns_Click.
            node.Indent = 20;
            node.Interval = 5;
            node.Lines = new Infragistics.Documents.Reports.Report.Tree.Lines(Pens.Blue);

            // add text to root node
            IText root = node.Caption.AddText();
            root.Style = normalStyle;
            root.AddContent(Strings.Tree_Root, redStyle);
            root.AddContent(Strings.Shared_LoremIpsum1);

            // add children nodes
            INode child1 = node.AddNode();
            // Child captions are 300 units wide against the root's 200, each with the same border
            // and padding.
            child1.Caption.Width = new FixedWidth(300);
            child1.Caption.Borders = new Borders(Pens.Black, 10);
            child1.Caption.Paddings = new Paddings(5);
            child1.Caption.Background = new Background(new Color(240, 240, 220));

            IText child1text = child1.Caption.AddText();
            child1text.Style = normalStyle;
            child1text.AddContent(Strings.Tree_Child);
            child1text.AddContent("1. ", redStyle);
            child1text.AddContent(Strings.Shared_LoremIpsum1);

            INode child2 = node.AddNode();
            child2.Caption.Width = new FixedWidth(300);
            child2.Caption.Borders = new Borders(Pens.Black, 10);
            child2.Caption.Paddings = new Paddings(5);
            child2.Caption.Background = new Background(new Color(240, 240, 220));

            IText child2text = child2.Caption.AddText();
            child2text.Style = normalStyle;
            child2text.AddContent(Strings.Tree_Child);
            child2text.AddContent("2. ", redStyle);
            child2text.AddContent(Strings.Shared_LoremIpsum1);

            INode child3 = node.AddNode();
            child3.Caption.Width = new FixedWidth(300);
            child3.Caption.Borders = new Borders(Pens.Black, 10);
            child3.Caption.Paddings = new Paddings(5);
            child3.Caption.Background = new Background(new Color(240, 240, 220));

            IText child3text = child3.Caption.AddText();
            child3text.Style = normalStyle;
            child3text.AddContent(Strings.Tree_Child);
            child3text.AddContent("3. ", redStyle);
            child3text.AddContent(Strings.Shared_LoremIpsum1);

            this.PublishReport();
            this.OpenReport();
        }

        /// <summary>
        /// Sets three PDF viewer preferences, then adds a description paragraph.
        /// </summary>
        private void ViewerPreferences_Click(object sender, EventArgs e)
        {
            this.SetupReportInfo(Strings.ViewerPreferences_Title);

            // Setup the different viewer properties and set them to true
            report.Preferences.PDF.Viewer.HideMenubar = true;
            // These flags live under Preferences.PDF.Viewer, so they apply to PDF output only;
            // with the Text or XPS format selected they are not used.
            report.Preferences.PDF.Viewer.HideToolbar = true;
            report.Preferences.PDF.Viewer.HideWindowUI = true;

            AddContentToReport(Strings.ViewerPreferences_Description);

            this.PublishReport();
            this.OpenReport();
        }

        #endregion

        #region Methods

        /// <summary>
        /// Called first by every demo except LoadXML_Click. It replaces the shared report, so any
        /// content or settings from the previous click are dropped, then fills in document info and
        /// print settings and adds a fresh default section.
        /// </summary>
        private void SetupReportInfo(string title)
        {
            // A new Report per demo; the static field means helpers such as PublishReport always
            // see the one just created.
            report = new Report();
            report.Info.Title = title;
            report.Info.Author = AUTHOR;
            report.Info.Creator = CREATOR;
            report.Info.Copyright = COPYRIGHT;

            //set portrait orientation and letter size
            report.Preferences.Printing.PaperSize = PaperSize.Letter;
            // Portrait letter paper with FitToMargins, so Printing_Click's landscape section is
            // printed onto portrait paper settings.
            report.Preferences.Printing.PaperOrientation = PaperOrientation.Portrait;
            report.Preferences.Printing.FitToMargins = true;

            // Must come after the new report is assigned, because SetupDefaultSection adds its
            // section to the current report field.
            this.SetupDefaultSection();
        }

        /// <summary>
        /// Adds a letter-size section to the current report and stores it in the static section
        /// field that most handlers and AddContentToReport write into.
        /// </summary>
        private void SetupDefaultSection()
        {
            // Add a section to the report
            section = report.AddSection();
            // Letter page with 35-unit margins on every side.
            section.PageSize = PageSizes.Letter;
            section.PageMargins.All = 35; //0.5 inch

            // add page numbering
            section.PageNumbering = new Infragistics.Documents.Reports.Report.Section.PageNumbering();
            // Page numbers use a fresh 12-point black style and a template from Strings,
            // right-aligned and moved 10 units left.
            section.PageNumbering.Style = new Style(new Font(Strings.Shared_FontName, 12), Brushes.Black);
            section.PageNumbering.Template = Strings.Sections_PagingTemplate;
            // Continue set to true and SkipFirst false, so the first page also carries a number.
            section.PageNumbering.Continue = true;
            section.PageNumbering.SkipFirst = false;
            section.PageNumbering.Alignment = PageNumberAlignment.Right;
            section.PageNumbering.OffsetX = -10;
        }

        /// <summary>
        /// Shortcut that writes one paragraph in normalStyle; normalStyle must already be set by
        /// SetupStyles.
        /// </summary>
        private static void AddContentToReport(string content)
        {
            AddContentToReport(content, normalStyle);
        }

        /// <summary>
        /// Adds a new text element to whatever section is currently stored in the static field, so
        /// it must be called after SetupReportInfo for content to land in the new report.
        /// </summary>
        private static void AddContentToReport(string content, Style style)
        {
            IText text = section.AddText();
            text.Style = style;
            text.AddContent(content);
        }

        /// <summary>
        /// Writes the current report to ReportFileName in exportFileFormat; every demo uses the
        /// same name, so each run replaces the previous output file.
        /// </summary>
        private void PublishReport()
        {
            report.Publish(ReportFileName, exportFileFormat);
        }

        /// <summary>
        /// Opens the written file with the program associated with its extension.
        /// </summary>
        private void OpenReport()
        {
            try
            {
                // The relative file name is resolved against the current working directory, the
                // same folder that PublishReport wrote to.
                System.Diagnostics.Process.Start(ReportFileName);
            }
            catch (Exception e)
            {
                // Any failure to start the viewer, e.g. no program registered for .pdf, is shown
                // as a message box with an empty caption instead of propagating.
                MessageBox.Show(e.Message, string.Empty);
            }
        }

        /// <summary>
        /// Creates the nine shared styles used throughout the handlers; called once from the
        /// constructor, and any new Main would recreate them because the fields are static.
        /// </summary>
        private void SetupStyles()
        {
            // Normal style
            normalStyle = new Style(new Font(Strings.Shared_FontName, 12), Brushes.Black);

            // Normal style with red subscript
            redSubscriptStyle = new Style(new Font(Strings.Shared_FontName, 12),
                                            Brushes.Red);
            // Subscript is set on the style after construction; the other styles only vary font
            // size, weight, underline and brush.
            redSubscriptStyle.FontVariant = FontVariant.Subscript;

            // Blue style
            blueStyle = new Style(new Font(Strings.Shared_FontName, 12), Brushes.DarkBlue);

            // Red style
            redStyle = new Style(new Font(Strings.Shared_FontName, 12), Brushes.Red);

            // Bold style
            boldStyle = new Style(new Font(Strings.Shared_FontName, 12, Infragistics.Documents.Reports.Graphics.FontStyle.Bold),
                                    Brushes.Black);

            // Underlined, blue style
            blueUnderlineStyle = new Style(new Font(Strings.Shared_FontName, 10,
                                               Infragistics.Documents.Reports.Graphics.FontStyle.Underline), Brushes.DarkBlue);

            // Big, blue style
            blueLargeStyle = new Style(new Font(Strings.Shared_FontName, 20), Brushes.DarkBlue);

            // Big, black style
            blackLargeStyle = new Style(new Font(Strings.Shared_FontName, 16), Brushes.Black);

            // Small, green style
            greenStyle = new Style(new Font(Strings.Shared_FontName, 10), Brushes.DarkGreen);
        }
        #endregion
    }
}
