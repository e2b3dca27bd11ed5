using System;
using System.Collections.Generic;
using System.Windows.Forms;

using Infragistics.Win.DataVisualization;

namespace Infragistics.Samples
{
    public partial class SampleForm : Form
    {
        #region Constructor
        public SampleForm()
        {
            InitializeComponent();
            InitializeForm();

            // The barcode is built in the Load handler, so any code that runs before Load must not
            // touch ultraCode128Barcode.
            Load += new EventHandler(SampleForm_Load);
        }
        #endregion

        #region Member Variables & Properties
        private UltraCode128Barcode ultraCode128Barcode;

        private List<string> _standardData = new List<string>()
        {
            "Code 128",
            "ultraBarcode",
            "Lorem ipsum dolor", 
            "!@#$%^&*()", 
            "ABCDEFGHIJKLM", 
            "The quick brown fox"
        };

        /// <summary>
        /// UCC samples are written as (identifier)value pairs, and several pairs may be chained in
        /// one string.
        /// </summary>
        private List<string> _uccData = new List<string>()
        {             
            "(11)100518(15)111018(10)17",
            "(00)193745682315478569",
            "(30)65487315(11)100518", 
            "(21)4R6A8S1D32A1E5AS3", 
            "(403)S321GS6D5F3AA", 
            "(8008)65897458265", 
            "(97)SD32F1GS6", 
            "(423)345(7001)321656"
        };

        #endregion

        #region Methods


        #region public void InitializeForm()
        /// <summary>
        /// Initializes the form with the required themes and values. 
        /// </summary>
        public void InitializeForm()
        {
            // Set SampleBrowser Title.
            this.ultraFormManager1.FormStyleSettings.Caption = Infragistics.Samples.Properties.Resources.SampleTitle;

            // Load the splitter images.
            Infragistics.Win.Misc.UltraSplitter splitter = null;
            FormManager.LoadImagesFor(this, this.SplitterTop, this.SplitterRight, splitter);

            // Populate the SampleInfo user control with data.
            this.sampleInfo.SampleDescription = Infragistics.Samples.Resources.SamplesBrowser.SamplesBrowser.SampleDescription;
            this.sampleInfo.SampleTitle = Infragistics.Samples.Properties.Resources.CodeViewer;
            this.sampleInfo.CodeViewerFilePathCS = Infragistics.Samples.Properties.Resources.CS_CodeViewerFilePath;
            this.sampleInfo.CodeViewerFilePathVB = Infragistics.Samples.Properties.Resources.VB_CodeViewerFilePath;
        }
        #endregion

        #region SampleForm_Load
        private void SampleForm_Load(object sender, EventArgs e)
        {
            // Initialize the barcode control.
            this.ultraCode128Barcode = this.CreateUltraCode128Barcode();
            // The barcode must exist before cboCodeType is bound, because binding or setting its
            // value raises cboCodeType_ValueChanged, which writes to the barcode.
            this.PanelCenter.ClientArea.Controls.Add(this.ultraCode128Barcode);

            // Populate the Code Type options.
            this.cboCodeType.DataSource = Enum.GetValues(typeof(Code128CodeType));
            
            // Set the value to the barcode's value.
            this.cboCodeType.Value = ultraCode128Barcode.CodeType;
            
        }
        #endregion

        #region CreateUltraCode128Barcode
        /// <summary>
        /// Creates the barcode control and centers it in the center panel. 
        /// </summary>        
        private UltraCode128Barcode CreateUltraCode128Barcode()
        {
            UltraCode128Barcode barcode = new UltraCode128Barcode();
            // The barcode's default size is centered once. For example, a 400 wide panel and a 200
            // wide barcode give Left 100.
            barcode.Left = (this.PanelCenter.Width - barcode.Width) / 2;
            barcode.Top = (this.PanelCenter.Height - barcode.Height) / 2;
            // With no anchors the barcode keeps its relative place and stays centered as the panel
            // resizes.
            barcode.Anchor = AnchorStyles.None;

            return barcode;
        }
        #endregion

        #region cboData_ValueChanged
        /// <summary>
        /// Sets the data in the barcode equal to the selected value in the data combo. 
        /// </summary>        
        private void cboData_ValueChanged(object sender, EventArgs e)
        {
            this.ultraCode128Barcode.Data = (string)this.cboData.Value;
        }
        #endregion

        #region cboCodeType_ValueChanged
        /// <summary>
        /// Changes the value in the barcode to match the selection in the code type combo.
        /// Also updates the data combo with new, relevant data. 
        /// </summary>        
        private void cboCodeType_ValueChanged(object sender, EventArgs e)
        {
            List<string> newDataSource = null;
            Code128CodeType codeType = (Code128CodeType)this.cboCodeType.Value;
            // CodeType is set before the data list changes, so the new sample is encoded under the
            // new type.
            this.ultraCode128Barcode.CodeType = codeType;

            switch (codeType)
            {
                case Code128CodeType.Standard:
                    newDataSource = _standardData;
                    break;

                case Code128CodeType.UCC:
                    newDataSource = _uccData;
                    break;
            }

            //Only update the data source if the new one is different. 
            if (this.cboData.DataSource != newDataSource)
            {
                this.cboData.DataSource = newDataSource;
                // Both lists must stay non-empty. Selecting the first item raises
                // cboData_ValueChanged, which pushes it to the barcode.
                this.cboData.Value = newDataSource[0];
            }
        }
        #endregion

        #region cbShowText_CheckedChanged
        /// <summary>
        /// Continuously updates the ShowText barcode property to match the checkbox.
        /// </summary>
        private void cbShowText_CheckedChanged(object sender, EventArgs e)
        {
            this.ultraCode128Barcode.ShowText = this.cbShowText.Checked;
        }
        #endregion
        #endregion

    }
}
