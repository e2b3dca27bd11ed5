// Stand-in for the vendor control library (not its code): the PDF417 barcode control.
using Infragistics.Controls.Barcodes;

namespace Infragistics.Win.DataVisualization
{
    public class UltraPdf417Barcode : GridBarcodeBase
    {
        public bool UseMinimumErrorCorrectionLevel { get; set; }
        public Pdf417ErrorCorrectionLevel ErrorCorrectionLevel { get; set; }
    }
}
