// Stand-in for the vendor control library (not its code): the GS1 DataBar barcode control.
using Infragistics.Controls.Barcodes;

namespace Infragistics.Win.DataVisualization
{
    public class UltraGs1DataBarBarcode : GridBarcodeBase
    {
        public GS1CodeType CodeType { get; set; }
    }
}
