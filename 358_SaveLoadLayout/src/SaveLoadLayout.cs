/*
 * A demo form for an Infragistics grid that saves the grid's display layout to an XML file and
 * loads it back. The constructor wires every handler; on load, InitializeForm fills the two combos
 * with enum values before the grid gets its data, so the grid's InitializeLayout can then select
 * its own fit style in a list that is already filled. The fit-style combo, the card-view checkbox
 * and the card-style combo each write one setting straight into the grid's layout, and after a
 * load the checkbox and card-style combo are read back from the first band.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using System.IO;
using Infragistics.Extension.Models;
using Infragistics.Win.UltraWinGrid;
using Infragistics.Win.Misc;
using Infragistics.Extension;
using SaveLoadLayout.Properties;

namespace SaveLoadLayout
{
    public partial class SaveLoadLayout : Form
    {
        /// <summary>
        /// Relative path, so the file is created and looked for in the process's current working
        /// directory, not next to the executable.
        /// </summary>
        const string FilePath = "SavedUserConfig.xml";
        /// <summary>
        /// Handlers are attached only after InitializeComponent, because the controls they hang on
        /// are created there.
        /// </summary>
        public SaveLoadLayout()
        {
            InitializeComponent();

            this.Load += new EventHandler(Form1Load);
            btnSave.Click += new EventHandler(btnSave_Click);
            btnLoad.Click += new EventHandler(btnLoad_Click);
            this.ultraGrid1.InitializeLayout += new InitializeLayoutEventHandler(ultraGrid1_InitializeLayout);
            this.cmbAutoSizeColumns.SelectionChanged += new EventHandler(cmbAutoSizeColumns_SelectionChanged);
            this.chkCardView.CheckedChanged += new EventHandler(chkCardView_CheckedChanged);
            this.cmbCardView.SelectionChanged += new EventHandler(cmbCardView_SelectionChanged);
        }



        /// <summary>
        /// InitializeForm must run before the data source is assigned: binding raises
        /// InitializeLayout, which sets the fit-style combo's Value and needs its list to be filled
        /// by then.
        /// </summary>
        void Form1Load(object sender, EventArgs e)
        {
            InitializeForm();

            // set the ultraGrid's datasource to the test data
            this.ultraGrid1.DataSource = new TestData();
        }

        #region Methods
        /// <summary>
        /// File.Create overwrites any earlier save; PropertyCategories.All writes every layout
        /// category, so the saved file covers what the load below restores.
        /// </summary>
        void btnSave_Click(object sender, EventArgs e)
        {
            using (var fileStream = File.Create(FilePath))
            {
                this.ultraGrid1.DisplayLayout.SaveAsXml(fileStream, PropertyCategories.All);
            }
        }

        /// <summary>
        /// With no saved file, loading is skipped, but the checkbox and card-style combo are still
        /// synced to the current layout of the first band.
        /// </summary>
        void btnLoad_Click(object sender, EventArgs e)
        {
            if (File.Exists(FilePath))
            {
                using (var fileStream = File.OpenRead(FilePath))
                {
                    this.ultraGrid1.DisplayLayout.LoadFromXml(fileStream, PropertyCategories.All);
                }
            }

            // if cardview, then set the CardView checkbox checked
            chkCardView.Checked = this.ultraGrid1.DisplayLayout.Bands[0].CardView;

            // set the combobox to the cardview setting
            cmbCardView.Value = this.ultraGrid1.DisplayLayout.Bands[0].CardSettings.Style;
        }

        /// <summary>
        /// Raised when the grid binds its data, so these settings are applied on top of the
        /// designer's layout; it expects the first band to have a column named "Price".
        /// </summary>
        void ultraGrid1_InitializeLayout(object sender, InitializeLayoutEventArgs e)
        {
            // add summaries so there's something interesting in the grid UI.
            e.Layout.Override.SummaryDisplayArea = SummaryDisplayAreas.BottomFixed | SummaryDisplayAreas.TopFixed;

            // turn on rowfiltering
            e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True;

            // turn on summaries for the Price column
            e.Layout.Bands[0].Columns["Price"].AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.True;
            e.Layout.Override.RowFilterMode = Infragistics.Win.UltraWinGrid.RowFilterMode.SiblingRowsOnly;


            // fit columns
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns;
            // the autofit combo shows the grid's style, so choosing None turns fitting off
            cmbAutoSizeColumns.Value = e.Layout.AutoFitStyle;

            // synchronized column sizing
            e.Layout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.Synchronized;

            // row selectors
            e.Layout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.True;
        }

        /// <summary>
        /// The combo shows enum names, so its Text is parsed back into the enum; for example the
        /// text "ResizeAllColumns" gives AutoFitStyle.ResizeAllColumns.
        /// </summary>
        void cmbAutoSizeColumns_SelectionChanged(object sender, EventArgs e)
        {
            this.ultraGrid1.DisplayLayout.AutoFitStyle =
                (Infragistics.Win.UltraWinGrid.AutoFitStyle)Enum.Parse(typeof(Infragistics.Win.UltraWinGrid.AutoFitStyle), cmbAutoSizeColumns.Text);
        }

        /// <summary>
        /// Card view is switched only on the first band; the card-style combo is then refreshed so
        /// that it matches the style that band now has.
        /// </summary>
        void chkCardView_CheckedChanged(object sender, EventArgs e)
        {
            // turn card view on or off with the checkbox
            this.ultraGrid1.DisplayLayout.Bands[0].CardView = chkCardView.Checked;

            // set the combobox to the cardview setting
            cmbCardView.Value = this.ultraGrid1.DisplayLayout.Bands[0].CardSettings.Style;
        }

        /// <summary>
        /// As with the fit-style combo, the displayed name (for example "StandardLabels") is parsed
        /// into a CardStyle and stored on the first band.
        /// </summary>
        void cmbCardView_SelectionChanged(object sender, EventArgs e)
        {
            this.ultraGrid1.DisplayLayout.Bands[0].CardSettings.Style =
                (CardStyle)Enum.Parse(typeof(CardStyle), cmbCardView.Text);
        }

        /// <summary>
        /// Sets captions and sample text from resources, gives the buttons, combos and checkbox one
        /// shared sans-serif font, and binds both combos to enum value lists.
        /// </summary>
        public void InitializeForm()
        {
            this.ultraFormManager1.FormStyleSettings.Caption = Properties.Resources.SampleTitle;
            FormManager.LoadImagesFor(this, this.SplitterTop, this.SplitterRight);
            this.sampleInfo.SampleDescription = Resources.SamplesBrowser.SamplesBrowser.SampleDescription;
            this.sampleInfo.CodeViewerFilePathCS = Properties.Resources.CS_CodeViewerFilePath;
            this.sampleInfo.CodeViewerFilePathVB = Properties.Resources.VB_CodeViewerFilePath;
            this.sampleInfo.SampleTitle = Properties.Resources.CodeViewerTitle;

            btnSave.Font = new System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10);
            btnLoad.Font = new System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10);
            cmbAutoSizeColumns.Font = new System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10);
            cmbCardView.Font = new System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10);
            chkCardView.Font = new System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10);

            // fill-in the combo for the autofit style and set the value to None
            cmbAutoSizeColumns.DataSource = Enum.GetValues(typeof(AutoFitStyle));
            cmbAutoSizeColumns.Value = AutoFitStyle.None;

            // fill-in the combo for the card view styles and set the value to StandardLabels
            cmbCardView.DataSource = Enum.GetValues(typeof(CardStyle));
            cmbCardView.Value = CardStyle.StandardLabels;
        }
        #endregion Methods
    }
}
