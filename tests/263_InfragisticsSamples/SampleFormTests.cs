/*
 * Shows the sample form end to end, each test in its own temporary current directory, and checks
 * the spreadsheet it hosts, the workbook loaded into it and the newFile.xlsx it writes there.
 * ShowAndFindSpreadsheet has to run before any workbook check, because it shows the form, which
 * raises its Load event, and then pumps pending messages. The last test reads two private fields
 * straight after construction and never shows the form. The constructor and Dispose keep the
 * directory and the current directory paired, as in the cell-size tests.
 */
using System;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Documents.Excel;
using Infragistics.Samples;
using Infragistics.Win.UltraWinSpreadsheet;
using Xunit;

namespace InfragisticsSamples263.Tests
{
    /// <summary>The form saves newFile.xlsx in the current directory: each test runs in a directory of its own.</summary>
    public class SampleFormTests : IDisposable
    {
        /// <summary>
        /// A GUID suffix keeps each test's directory separate from every other run.
        /// </summary>
        private readonly string directory = Path.Combine(Path.GetTempPath(), "263_" + Guid.NewGuid().ToString("N"));
        private readonly string previousDirectory = Environment.CurrentDirectory;

        public SampleFormTests()
        {
            Directory.CreateDirectory(this.directory);
            Environment.CurrentDirectory = this.directory;
        }

        public void Dispose()
        {
            Environment.CurrentDirectory = this.previousDirectory;
            Directory.Delete(this.directory, true);
        }

        /// <summary>
        /// Show raises the form's Load and DoEvents handles the queued messages before the search.
        /// The search fails the test unless exactly one PanelCenter and one spreadsheet, at most
        /// two levels below it, are found.
        /// </summary>
        private static UltraSpreadsheet ShowAndFindSpreadsheet(SampleForm form)
        {
            form.Show();
            Application.DoEvents();
            return (UltraSpreadsheet)form.Controls.Find("PanelCenter", true).Single().Controls.Cast<Control>()
                .SelectMany(c => c.Controls.Cast<Control>().Concat(new[] { c })).OfType<UltraSpreadsheet>().Single();
        }

        /// <summary>
        /// Reads a private instance field by name. A wrong name makes GetField return null, so
        /// GetValue throws; a wrong T throws InvalidCastException.
        /// </summary>
        private static T Field<T>(SampleForm form, string name)
        {
            return (T)typeof(SampleForm).GetField(name, System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).GetValue(form);
        }

        [Fact]
        public void Load_ShowsTheWorkbookSavedToTheFile_InASpreadsheetWithTheChartAdapter()
        {
            SampleForm form = new SampleForm();
            try
            {
                UltraSpreadsheet spreadsheet = ShowAndFindSpreadsheet(form);
                Assert.Equal(DockStyle.Fill, spreadsheet.Dock);
                Assert.NotNull(spreadsheet.ChartAdapter);
                Worksheet sheet = spreadsheet.Workbook.Worksheets[0];
                Assert.Equal("Sheet1", sheet.Name);
                // The charts' source range A4:D6 holds the quarters and the two regions.
                Assert.Equal("Q1", sheet.GetCell("B4").Value);
                Assert.Equal(120.0, sheet.GetCell("B5").Value);
                Assert.Equal("South", sheet.GetCell("A6").Value);
                // The file is looked up in the test's own directory, which shows the form saved it
                // to the current directory.
                Assert.True(File.Exists(Path.Combine(this.directory, "newFile.xlsx")));
            }
            finally
            {
                form.Close();
            }
        }

        [Fact]
        public void Load_ReplacesAnEarlierFileOfTheSameName()
        {
            string file = Path.Combine(this.directory, "newFile.xlsx");
            // Seeds a file that is not a workbook. If the form read or kept it instead of
            // replacing it, the check on the reloaded file below would fail.
            File.WriteAllText(file, "not a workbook");
            SampleForm form = new SampleForm();
            try
            {
                UltraSpreadsheet spreadsheet = ShowAndFindSpreadsheet(form);
                Assert.Equal("Quarterly sales", spreadsheet.Workbook.Worksheets[0].GetCell("A1").Value);
                // Workbook.Load reads the file from disk again, so this checks what was saved,
                // apart from the control's workbook in memory.
                Assert.Equal("Quarterly sales", Workbook.Load(file).Worksheets[0].GetCell("A1").Value);
            }
            finally
            {
                form.Close();
            }
        }

        [Fact]
        public void Load_WritesTheChartsTheirRowHeightAndTheColumnWidth()
        {
            SampleForm form = new SampleForm();
            try
            {
                ShowAndFindSpreadsheet(form);
                // Opens the saved file read-only with the Open XML SDK, a reader separate from the
                // library that wrote it.
                using (var document = DocumentFormat.OpenXml.Packaging.SpreadsheetDocument.Open(Path.Combine(this.directory, "newFile.xlsx"), false))
                {
                    var sheet = document.WorkbookPart.WorksheetParts.Single().Worksheet;
                    // 7000 256ths of a character, and padding; row 2 is 3000 twentieths of a point high.
                    Assert.InRange(sheet.GetFirstChild<DocumentFormat.OpenXml.Spreadsheet.SheetFormatProperties>().DefaultColumnWidth.Value, 7000 / 256.0, 7000 / 256.0 + 1);
                    // RowIndex in the file is one-based, so index 2 is the Rows[1] that the
                    // cell-size test reads. 3000 / 20 gives the 150 points.
                    Assert.Equal(150.0, sheet.Descendants<DocumentFormat.OpenXml.Spreadsheet.Row>().Single(r => r.RowIndex.Value == 2).Height.Value);
                    var charts = document.WorkbookPart.WorksheetParts.Single().DrawingsPart.ChartParts.Select(c => c.ChartSpace.InnerText).ToList();
                    // InnerText joins all of a chart's text. For the first three charts, the part
                    // before the first apostrophe, where the quoted sheet name of a reference
                    // begins, is the title.
                    Assert.Equal(new[] { "Line Chart", "Column Chart", "Area Chart" }, charts.Take(3).Select(c => c.Substring(0, c.IndexOf('\''))));
                    // B5:B6 is the Q1 column for the two region rows under the header row 4.
                    Assert.Contains("'Sheet1'!$B$5:$B$6", charts[3]);
                    // Validate returns one error per schema violation, so an empty result means
                    // the package is valid.
                    Assert.Empty(new DocumentFormat.OpenXml.Validation.OpenXmlValidator().Validate(document));
                }
            }
            finally
            {
                form.Close();
            }
        }

        [Fact]
        public void InitializeForm_FillsTheCaptionAndTheSampleInformation()
        {
            SampleForm form = new SampleForm();
            try
            {
                // The caption and description are read right after construction. The form is never
                // shown, so the finally disposes it rather than closing it.
                Assert.Equal("Spreadsheet Charts", Field<Infragistics.Win.UltraWinForm.UltraFormManager>(form, "ultraFormManager1").FormStyleSettings.Caption);
                Assert.StartsWith("A workbook loaded into the spreadsheet", Field<Infragistics.Extension.SampleInfoControl>(form, "sampleInfo").SampleDescription);
            }
            finally
            {
                form.Dispose();
            }
        }
    }
}
