/*
 * Shows a QR code barcode in the center panel and lets the user pick an encoding mode and a data
 * value from two drop-down lists. The constructor builds the sample data arrays and loads the
 * theme, then InitializeComponent and InitializeForm set up the controls and texts. On Load the
 * barcode is created and the mode list is filled. A mode change swaps cboData to the array for
 * that mode and selects its first item, and a data change writes the value into the barcode.
 */
using System;
using Infragistics.Win.DataVisualization;
using Infragistics.Win.UltraWinEditors;
namespace Infragistics.Samples
{
    public partial class SamplesForm
    {
        private string[] _standardData;
        private int[] _numericData;
        private string[] _alphaNumericData;
        private string[] _kanjiData;
        private Infragistics.Win.DataVisualization.UltraQRCodeBarcode ultraQRCodeBarcode;

        public SamplesForm()
        {
            // Load fires after construction, so its handler can rely on the controls built by
            // InitializeComponent.
            this.Load += new System.EventHandler(SamplesForm_Load);

            // Data for UltraQRCodeBarcode
            _standardData = new string[] { "http://www.sample-vendor.example", "QR Code", "ultraBarcode", "Lorem ipsum dolor", "!@#$%^&*()", "ABCDEFGHIJKLM", "The quick brown fox", "12345" };
            // These are ints, not strings; cboData_ValueChanged converts the chosen one back to
            // digits, so 100 becomes "100".
            _numericData = new int[] { 1, 2, 3, 10, 11, 12, 100, 101, 102, 103, 10000, 100000 };
            _alphaNumericData = new string[] { "QR CODE", "ULTRABARCODE", "LOREM IPSUM DOLOR", " $%*+./:", "ABCDEFGHIJKLM", "THE QUICK BROWN FOX", "12345" };
			_kanjiData = new string[] { "漢字","ひらがな","カタカナ","あいうえお", "バーコード", "１２３４５", "サンプルカンパニー", "開発ツール" };
            
			var sUsingTheme = Extension.ResourceManager.GetTheme("SampleBrowser.isl", null);
            // When no theme resource is found, the default look is kept.
            if (sUsingTheme != null)
            {
                Infragistics.Win.AppStyling.StyleManager.Load(sUsingTheme);
            }

            //This call is required by the designer.
            InitializeComponent();
            //Add any initialization after the InitializeComponent() call.
            this.InitializeForm();

        }



        public void InitializeForm()
        {
            this.UltraFormManager1.FormStyleSettings.Caption = Samples.My.Resources.Resources.SampleTitle;
            System.Windows.Forms.FormManager.LoadImagesFor
            (
                this,
                this.SplitterTop,
                this.SplitterRight,
                null
            );

            //Display a description of this sample using SampleInfo Control
            sampleInfo.SampleDescription = Samples.My.Resources.SamplesBrowser.SampleDescription;
            sampleInfo.SampleTitle = Samples.My.Resources.Resources.CodeViewer;
            sampleInfo.CodeViewerFilePathCS = Samples.My.Resources.Resources.CS_CodeViewerFilePath;
            sampleInfo.CodeViewerFilePathVB = Samples.My.Resources.Resources.VB_CodeViewerFilePath;

        }

        private void SamplesForm_Load(object sender, System.EventArgs e)
        {
            // Create UltraQRCodeBarcode that will be shown on the UltraPanel
            ultraQRCodeBarcode = CreateUltraQRCodeBarcode();
            this.PanelCenter.ClientArea.Controls.Add(ultraQRCodeBarcode);

            // Populate Encoding Mode combo box
            this.cboEncodingMode.DataSource = System.Enum.GetValues(typeof(EncodingMode));
            // Selecting the barcode's current mode runs the mode handler, which is what first
            // fills cboData.
            this.cboEncodingMode.Value = ultraQRCodeBarcode.EncodingMode;
        }
        private Infragistics.Win.DataVisualization.UltraQRCodeBarcode CreateUltraQRCodeBarcode()
        {
            UltraQRCodeBarcode qrcode = new UltraQRCodeBarcode();
            // Centers the barcode in the panel: a 400 pixel wide panel and a 100 pixel wide
            // barcode give Left = 150. With no anchors, WinForms keeps the control's relative
            // position when the panel resizes.
            qrcode.Left = checked((int)Math.Round(( (this.PanelCenter.Width - qrcode.Width) / 2.0D )));
            qrcode.Top = checked((int)Math.Round(( (this.PanelCenter.Height - qrcode.Height) / 2.0D )));
            qrcode.Anchor = System.Windows.Forms.AnchorStyles.None;
            return qrcode;
        }


        /// <summary>
        /// Handle ValueChanged event of the Data combo box to update UltraQRCodeBarocde in UltraPanel
        /// </summary>
        private void cboData_ValueChanged(object sender, System.EventArgs e)
        {
            // For the numeric array the value is an int, so it is turned into its decimal text
            // here.
            ultraQRCodeBarcode.Data = System.Convert.ToString(cboData.Value);
        }
        /// <summary>
        /// Handle ValueChanged event of the Encoding Mode combo box to update UltraQRCodeBarocde in UltraPanel
        /// </summary>
        private void cboEncodingMode_ValueChanged(object sender, System.EventArgs e)
        {
            System.Collections.IList list = default(System.Collections.IList);

            // The list holds boxed enum values, so this gives the mode's underlying number, which
            // is cast back to the enum.
            EncodingMode selectedEncodingMode = (EncodingMode)System.Convert.ToInt32(cboEncodingMode.Value);
            ultraQRCodeBarcode.EncodingMode = selectedEncodingMode;

            switch (selectedEncodingMode)
            {
                case EncodingMode.AlphaNumeral:
                    list = _alphaNumericData;
                    break;
                case EncodingMode.EightBit:
                    list = _standardData;
                    break;
                case EncodingMode.Kanji:
                    list = _kanjiData;
                    break;
                case EncodingMode.Numeral:
                    list = _numericData;
                    break;
                case EncodingMode.Undefined:
                    list = _standardData;
                    break;
            }

            // EightBit and Undefined share _standardData, so switching between them keeps the
            // current data selection instead of rebinding.
            if (!(ReferenceEquals(cboData.DataSource, list)))
            {
                cboData.DataSource = list;
                // Every array is non-empty, and selecting its first item runs
                // cboData_ValueChanged, so the barcode shows valid data for the new mode.
                cboData.Value = list[0];
            }
        }
    }
}
