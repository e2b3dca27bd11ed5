/*
 * Generates the bullet-list sample's Word documents with the form's Generate button, then reads
 * each .docx back as a zip archive and checks its paragraph XML and numbering definitions. The
 * form writes into the current directory, so each test instance creates a unique temp folder and
 * makes it current before showing the form. Dispose closes the form, restores the old directory
 * and deletes the folder with its contents. Read pairs each paragraph's list level with its text
 * and takes the format and level text of the first two level definitions. Each test uses one
 * engine, either the streamer (the default) or the document model.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.IO.Compression;
using System.Linq;
using System.Windows.Forms;
using System.Xml.Linq;
using Infragistics.Documents.Word;
using Infragistics.Win.UltraWinEditors;
using Xunit;

namespace BulletLists.Tests
{
    /// <summary>The form writes its documents to the current directory, so each test runs in a folder of its own.</summary>
    public class SampleFormTests : IDisposable
    {
        /// <summary>
        /// The WordprocessingML main namespace, which qualifies every element and attribute name
        /// read below.
        /// </summary>
        private static readonly XNamespace W = "http://schemas.openxmlformats.org/wordprocessingml/2006/main";
        private readonly string oldDirectory = Environment.CurrentDirectory;
        /// <summary>
        /// A new GUID for each test instance, so runs do not share a folder.
        /// </summary>
        private readonly string folder = Path.Combine(Path.GetTempPath(), "BulletLists.Tests." + Guid.NewGuid().ToString("N"));
        private readonly SampleForm form = new SampleForm();

        public SampleFormTests()
        {
            Directory.CreateDirectory(this.folder);
            // Made current before any Generate click, so the documents are written into this
            // folder.
            Environment.CurrentDirectory = this.folder;
            this.form.Show();
            // The document is not opened in a viewer.
            this.Find<UltraCheckEditor>("chkLaunch").Checked = false;
        }

        public void Dispose()
        {
            this.form.Close();
            // The old directory is restored before the delete, since Windows does not remove a
            // process's current directory.
            Environment.CurrentDirectory = this.oldDirectory;
            // Passing true deletes the generated files along with the folder.
            Directory.Delete(this.folder, true);
        }

        private T Find<T>(string name) where T : Control
        {
            return (T)this.form.Controls.Find(name, true).Single();
        }

        private static XDocument Part(string docx, string name)
        {
            // Opens one part of the package by its path inside the zip; GetEntry returns null for
            // a missing part, and Open then throws.
            using (ZipArchive zip = ZipFile.OpenRead(docx))
            using (Stream stream = zip.GetEntry(name).Open())
                return XDocument.Load(stream);
        }

        /// <summary>Each paragraph's text with its list level, and the number format of levels 0 and 1.</summary>
        private static void Read(string docx, out List<string> paragraphs, out string[] formats)
        {
            // Single requires exactly one ilvl in each paragraph, so every paragraph must be a
            // list item; its text runs are joined, giving for example "1:Bullet list level 1, item
            // 3".
            paragraphs = Part(docx, "word/document.xml").Descendants(W + "p")
                .Select(p => p.Descendants(W + "ilvl").Single().Attribute(W + "val").Value + ":" + string.Concat(p.Descendants(W + "t").Select(t => t.Value)))
                .ToList();
            // Take(2) reads the first two lvl elements in document order, which are read as levels
            // 0 and 1.
            formats = Part(docx, "word/numbering.xml").Descendants(W + "lvl").Take(2)
                .Select(l => l.Element(W + "numFmt").Attribute(W + "val").Value + " " + l.Element(W + "lvlText").Attribute(W + "val").Value)
                .ToArray();
        }

        [Fact]
        public void Generate_WithTheStreamer_WritesTwoLevelNumberedListsInTheChosenStyles()
        {
            // The option set starts on the streamer engine.
            Assert.Equal("Streamer", this.Find<UltraOptionSet>("optEngine").Value);
            this.Find<UltraComboEditor>("cboLvl0").Value = AutomaticNumberingStyle.Decimal;
            this.Find<UltraComboEditor>("cboLvl1").Value = AutomaticNumberingStyle.LowerLetter;

            this.Find<Button>("cmdGenerate").PerformClick();

            List<string> paragraphs;
            string[] formats;
            Read("BulletLists_Streamer.docx", out paragraphs, out formats);
            // Item 1 at level 0 is followed by level-1 items 1 to 3, and then level-0 item 2 comes
            // at index 4.
            Assert.Equal(12, paragraphs.Count);
            Assert.Equal("0:Bullet list level 0, item 1", paragraphs[0]);
            Assert.Equal("1:Bullet list level 1, item 3", paragraphs[3]);
            Assert.Equal("0:Bullet list level 0, item 2", paragraphs[4]);
            // Each level's text is its own counter followed by a dot: %1 for level 0 and %2 for
            // level 1.
            Assert.Equal(new[] { "decimal %1.", "lowerLetter %2." }, formats);
        }

        [Fact]
        public void Generate_WithTheDocumentModel_WritesWingdingsBulletsByDefault()
        {
            this.Find<UltraOptionSet>("optEngine").Value = "Document";

            this.Find<Button>("cmdGenerate").PerformClick();

            // Only the chosen engine's file is written.
            Assert.False(File.Exists("BulletLists_Streamer.docx"));
            List<string> paragraphs;
            string[] formats;
            Read("BulletLists_Document.docx", out paragraphs, out formats);
            Assert.Equal(12, paragraphs.Count);
            Assert.Equal("1:Bullet list level 1, item 1", paragraphs[1]);
            // In the default bullet style each level's text is a single character, and the first
            // run font in numbering.xml is Wingdings.
            Assert.Equal(new[] { "bullet l", "bullet o" }, formats);
            Assert.Equal("Wingdings", Part("BulletLists_Document.docx", "word/numbering.xml").Descendants(W + "rFonts").First().Attribute(W + "ascii").Value);
        }

        [Fact]
        public void Generate_WhenTheFileCannotBeWritten_ShowsTheErrorInAMessageBox()
        {
            // A folder in the file's place makes the writer fail.
            Directory.CreateDirectory("BulletLists_Streamer.docx");
            string shownCaption = null;
            var closer = new Timer { Interval = 50 };
            // Each tick closes every form other than the sample form and records its caption, so
            // the last form closed sets the value.
            closer.Tick += (s, e) =>
            {
                foreach (Form open in Application.OpenForms.Cast<Form>().Where(f => f != this.form).ToList())
                {
                    shownCaption = open.Text;
                    open.Close();
                }
            };
            closer.Start();
            try
            {
                // PerformClick returns only after the timer has closed the message box.
                this.Find<Button>("cmdGenerate").PerformClick();
            }
            finally
            {
                // Stops the timer even if the click throws.
                closer.Dispose();
            }

            // The message box's caption must be Error.
            Assert.Equal("Error", shownCaption);
        }
    }
}
