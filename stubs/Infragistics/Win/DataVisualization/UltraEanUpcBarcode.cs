// Stand-in for the vendor control library (not its code): the EAN/UPC barcode control.
using Infragistics.Controls.Barcodes;

namespace Infragistics.Win.DataVisualization
{
    public class UltraEanUpcBarcode : GridBarcodeBase
    {
        public EanUpcCodeType CodeType { get; set; }
    }
}
