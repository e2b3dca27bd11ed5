using System;
using System.Collections.ObjectModel;
using System.Windows.Forms;
using Infragistics.Extension;
using Infragistics.Samples.Resources.SamplesBrowser;
using Infragistics.Samples.Properties;
using Infragistics.Win.UltraWinGrid;
using ColumnStyle = Infragistics.Win.UltraWinGrid.ColumnStyle;

namespace Infragistics.Samples
{
    /// <summary>
    /// Base form for all the samples.
    /// </summary>
    public partial class SamplesForm : Form
    {
        /// <summary>
        /// Initializes a new instance of the <see cref="SamplesForm"/> class.
        /// </summary>
        public SamplesForm()
        {
            InitializeComponent();
            this.Load += new EventHandler(SamplesForm_Load);

            // Subscribed here, before Load binds the data, because binding raises
            // InitializeLayout.
            this.ultraGrid1.InitializeLayout += new InitializeLayoutEventHandler(UltraGrid1_InitializeLayout);
            this.ultraRadioButtonByBand.CheckedChanged += new EventHandler(UltraRadioButton_CheckedChanged);
            this.ultraRadioButtonByRowsCollection.CheckedChanged += new EventHandler(UltraRadioButton_CheckedChanged);
        }

        /// <summary>
        /// Handles the Load event of the SamplesForm control.
        /// </summary>
        /// <param name="sender">The source of the event.</param>
        /// <param name="e">The <see cref="System.EventArgs"/> instance containing the event data.</param>
        private void SamplesForm_Load(object sender, EventArgs e)
        {
            // Data must be bound first, since that creates the Option columns that the
            // radio-button check in InitializeForm restyles.
            this.InitializeData();
            this.InitializeForm();
        }

        /// <summary>
        /// Handles the InitializeLayout event of the UltraGrid1 control.
        /// </summary>
        /// <param name="sender">The source of the event.</param>
        /// <param name="e">The <see cref="Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs"/> instance containing the event data.</param>
        private void UltraGrid1_InitializeLayout(object sender, InitializeLayoutEventArgs e)
        {
            UltraGridLayout layout = e.Layout;

            // Add new unbound columns to handle option column style in UI.
            layout.Bands[0].Columns.Add("Option").DataType = typeof(bool);
            // Indexing Bands[1] throws unless the data source supplies a second level.
            layout.Bands[1].Columns.Add("Option").DataType = typeof(bool);
            layout.Bands[1].Columns["Option"].Style = ColumnStyle.RadioButton;
        }

        /// <summary>
        /// Handles the CheckedChanged event of the UltraRadioButton control.
        /// </summary>
        /// <param name="sender">The source of the event.</param>
        /// <param name="e">The <see cref="System.EventArgs"/> instance containing the event data.</param>
        private void UltraRadioButton_CheckedChanged(object sender, EventArgs e)
        {
            Win.UltraWinEditors.UltraRadioButton ultraRadioButton = sender as Win.UltraWinEditors.UltraRadioButton;

            if (ultraRadioButton == null)
            {
                return;
            }

            // Skipping the unchecked side means only the newly chosen button applies styles.
            if (ultraRadioButton.Checked)
            {
                // These strings must match the Name values set in the designer. A renamed control
                // falls through silently.
                switch (ultraRadioButton.Name)
                {
                    case "ultraRadioButtonByBand":
                        // RadioButton allows one pick across the whole band. RadioButtonGroup,
                        // below, allows one within each rows collection.
                        this.ultraGrid1.DisplayLayout.Bands[0].Columns["Option"].Style = ColumnStyle.RadioButton;
                        this.ultraGrid1.DisplayLayout.Bands[1].Columns["Option"].Style = ColumnStyle.RadioButton;
                        break;
                    case "ultraRadioButtonByRowsCollection":
                        this.ultraGrid1.DisplayLayout.Bands[0].Columns["Option"].Style = ColumnStyle.RadioButtonGroup;
                        this.ultraGrid1.DisplayLayout.Bands[1].Columns["Option"].Style = ColumnStyle.RadioButtonGroup;
                        break;
                }
            }
        }

        #region Methods

        /// <summary>
        /// Loads the images for form.
        /// </summary>
        public void InitializeForm()
        {

            this.ultraFormManager1.FormStyleSettings.Caption = Properties.Resources.SampleTitle;
            
            FormManager.LoadImagesFor(this, this.SplitterTop, this.SplitterRight, null);
            
            this.sampleInfo.SampleDescription = SamplesBrowser.SampleDescription;
            this.sampleInfo.SampleTitle = Properties.Resources.CodeViewer;
           
            this.sampleInfo.CodeViewerFilePathCS = Properties.Resources.CS_CodeViewerFilePath;
            this.sampleInfo.CodeViewerFilePathVB = Properties.Resources.VB_CodeViewerFilePath;

            // This raises CheckedChanged, which applies the initial by-band style.
            this.ultraRadioButtonByBand.Checked = true;
        }

        /// <summary>
        /// Initializes the data.
        /// </summary>
        private void InitializeData()
        {

            ObservableCollection<Category> categoriesAndProducts = ProductAndCategoriesData.CategoriesAndProducts;

            this.ultraGrid1.DataSource = categoriesAndProducts;
            // Expanding recursively shows the product rows under every category.
            this.ultraGrid1.Rows.ExpandAll(true);
        }

        #endregion //Methods

    }
}
