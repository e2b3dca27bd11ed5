using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.IO;
using System.Windows.Forms;
using Infragistics.Documents.Word;
using Infragistics.Win;
using Infragistics.Win.UltraMessageBox;


namespace BulletLists
{
    public partial class SampleForm : Form
    {
        private readonly List<string> _loadedStyleLibraryList = new List<string>(); 

        public SampleForm()
        {
            InitializeComponent();

            // This must run after InitializeComponent, because it overwrites the resource-applied
            // text and needs the option items to exist.
            LocalizeStrings();
            InitializeForm();
            PopulateCombos();
        }

        /// <summary>
        /// Sets strings used by the form to their localized value.
        /// </summary>
        private void LocalizeStrings()
        {
            // The items are indexed by position, which matches the designer order Streamer,
            // Document. Checking item 0 makes Streamer the default.
            optEngine.Items[0].DisplayText = Properties.Resources.Streamer;
            optEngine.Items[1].DisplayText = Properties.Resources.Document;
            optEngine.Items[0].CheckState = CheckState.Checked;
            label1.Text = Properties.Resources.label1_Text;
            label2.Text = Properties.Resources.label2_Text;
            cmdGenerate.Text = Properties.Resources.cmdGenerate_Text;
            chkLaunch.Text = Properties.Resources.chkLaunch_Text;
        }

        /// <summary>
        /// Configures the form's appearance using localized strings.
        /// </summary>
        private void InitializeForm()
        {
            this.ultraFormManager1.FormStyleSettings.Caption = Properties.Resources.SampleTitle;
            sampleInfo.SampleDescription = Resources.SamplesBrowser.SamplesBrowser.SampleDescription;
            sampleInfo.CodeViewerFilePathCS = Properties.Resources.CS_CodeViewerFilePath;
            sampleInfo.CodeViewerFilePathVB = Properties.Resources.VB_CodeViewerFilePath;
            sampleInfo.SampleTitle = Properties.Resources.CodeViewerTitle;
        }

        /// <summary>
        /// Populates the combos.
        /// </summary>
        private void PopulateCombos()
        {
            cboLvl0.Items.Clear();
            cboLvl1.Items.Clear();
            // Both combos get every enum value in the same order, so either level can use any
            // style.
            foreach (AutomaticNumberingStyle ans in Enum.GetValues(typeof(AutomaticNumberingStyle)))
            {
                cboLvl0.Items.Add(ans);
                cboLvl1.Items.Add(ans);
            }
            cboLvl0.Value = AutomaticNumberingStyle.Bullet;
            cboLvl1.Value = AutomaticNumberingStyle.Bullet;
        }

        /// <summary>
        /// Launches the document if the user has checked the Launch Document checkbox.
        /// </summary>
        /// <param name="filename">The filename.</param>
        private void LaunchDocument(string filename)
        {
            if (!File.Exists(filename))
                return;

            // Process.Start opens the file with the application associated with its extension.
            if (chkLaunch.Checked)
                Process.Start(filename);
        }

        /// <summary>
        /// Generates a document using the streamer class.
        /// </summary>
        /// <param name="lvl0Style">The lvl0 style.</param>
        /// <param name="lvl1Style">The lv1 style.</param>
        /// <returns></returns>
        private string GenerateDoc_Streamer(AutomaticNumberingStyle lvl0Style, AutomaticNumberingStyle lvl1Style)
        {
            string filename = "BulletLists_Streamer.docx";
            WordDocumentWriter writer = null;
            try
            {
                writer = WordDocumentWriter.Create(filename);
                // Unit must be set before the levels are configured, because the indent values
                // assigned in ConfigureLevel are read in this unit.
                writer.Unit = UnitOfMeasurement.Inch;

                // Create a BulletProperties object to associate with paragraphs that must be bulleted or numbered.
                BulletProperties bp = writer.CreateBulletProperties();
                ConfigureLevel(bp.Levels[0], lvl0Style);
                ConfigureLevel(bp.Levels[1], lvl1Style);

                // Create a ParagraphProperties object to associate with paragraphs that use lvl[0] style formatting
                ParagraphProperties lvl0Props = writer.CreateParagraphProperties();
                lvl0Props.BulletLevel = bp.Levels[0];

                // Create a ParagraphProperties object to associate with paragraphs that use lvl[1] style formatting
                ParagraphProperties lvl1Props = writer.CreateParagraphProperties();
                lvl1Props.BulletLevel = bp.Levels[1];

                writer.StartDocument();
                // Each level-0 paragraph is followed by its three level-1 paragraphs, giving 3 + 9
                // = 12 paragraphs. The order sets the nesting.
                for (int i = 1; i <= 3; i++)
                {
                    writer.StartParagraph(lvl0Props);
                    writer.AddTextRun(string.Format(Properties.Resources.BulletListLevel0, i));
                    writer.EndParagraph();

                    for (int j = 1; j <= 3; j++)
                    {
                        writer.StartParagraph(lvl1Props);
                        writer.AddTextRun(string.Format(Properties.Resources.BulletListLevel1, j));
                        writer.EndParagraph();
                    }
                }
                writer.EndDocument();
                writer.Close();

            }
            catch (Exception ex)
            {
                UltraMessageBoxManager.Show(this, ex.Message, Properties.Resources.ErrorMessageTitle);
                return null;
            }
            finally
            {
                // Dispose runs on every path, including when Create succeeded but a later call
                // threw.
                if (writer != null)
                    writer.Dispose();
            }
            // Null is returned when writing failed, so no stale file is opened. LaunchDocument opens only a file that
            // exists at this relative path in the current working directory.
            return filename;
        }

        /// <summary>
        /// Generates a document using the Document Object Model
        /// </summary>
        /// <param name="lvl0Style">The lvl0 style.</param>
        /// <param name="lvl1Style">The lv1 style.</param>
        /// <returns></returns>
        private string GenerateDoc_Document(AutomaticNumberingStyle lvl0Style, AutomaticNumberingStyle lvl1Style)
        {
            string filename = "BulletLists_Document.docx";
            Infragistics.Documents.Word.Document doc = new Infragistics.Documents.Word.Document();
            doc.Unit = UnitOfMeasurement.Inch;

            // Create a BulletProperties object to associate with paragraphs that must be bulleted or numbered.
            BulletProperties bp = doc.BulletProperties.Add();
            ConfigureLevel(bp.Levels[0], lvl0Style);
            ConfigureLevel(bp.Levels[1], lvl1Style);

            for (int i = 1; i <= 3; i++)
            {
                Paragraph newParagraph = doc.ContentBlocks.AddParagraph();
                newParagraph.Properties.BulletLevel = bp.Levels[0];
                newParagraph.ContentRuns.AddTextRun(string.Format(Properties.Resources.BulletListLevel0, i));

                for (int j = 1; j <= 3; j++)
                {
                    Paragraph newSubParagraph = doc.ContentBlocks.AddParagraph();
                    newSubParagraph.Properties.BulletLevel = bp.Levels[1];
                    newSubParagraph.ContentRuns.AddTextRun(string.Format(Properties.Resources.BulletListLevel1, j));
                }
            }

            try
            {
                doc.Save(filename);
            }
            catch (Exception ex)
            {
                UltraMessageBoxManager.Show(this, ex.Message, Properties.Resources.ErrorMessageTitle);
                return null;
            }
            // This returns null, as the streamer path does, when saving fails, so any
            // failure has already been shown in the message box.
            return filename;
        }

        /// <summary>
        /// Configures the level.
        /// </summary>
        /// <param name="blp">The BulletLevelProperties to configure.</param>
        /// <param name="style">The automatic numbering style.</param>
        private void ConfigureLevel(BulletLevelProperties blp, AutomaticNumberingStyle style)
        {
            blp.NumberingStyle = style;
            if (blp.NumberingStyle == AutomaticNumberingStyle.Bullet)
            {
                blp.Font.Name = "Wingdings";
                // The letters are drawn as Wingdings glyphs, not as text, so the font name and
                // BulletText must change together. Numbered styles keep the default font and text.
                blp.BulletText = blp.Level == 0 ? "l" : "o";
            }
            // Level 0 gives (0 + 1) * 0.25 = 0.25 and level 1 gives 0.5. The values are in inches
            // because Unit is set to Inch before ConfigureLevel runs.
            blp.Indent = (blp.Level + 1) * 0.25f;
        }

        private void cmdGenerate_Click(object sender, EventArgs e)
        {
            // This is compared with the DataValue set in the designer. Any other value, including
            // null, takes the Document path.
            string engine = optEngine.Value as string;
            // The DropDownList style limits Value to the enum items added in PopulateCombos, and
            // both combos start at Bullet.
            AutomaticNumberingStyle lvl0Style = (AutomaticNumberingStyle)cboLvl0.Value;
            AutomaticNumberingStyle lvl1Style = (AutomaticNumberingStyle)cboLvl1.Value;

            string generatedFile = null;

            if (engine == "Streamer")
                generatedFile = GenerateDoc_Streamer(lvl0Style, lvl1Style);
            else
                generatedFile = GenerateDoc_Document(lvl0Style, lvl1Style);

            LaunchDocument(generatedFile);
        }
    }
}
