// Stand-in for the vendor control library (not its code): the MaxiCode barcode control.
using Infragistics.Controls.Barcodes;

namespace Infragistics.Win.DataVisualization
{
    public class UltraMaxiCodeBarcode : BarcodeBase
    {
        public ModeIndicator Mode { get; set; }

        public int Country { get; set; }
        public string PostalCode { get; set; }
    }
}
