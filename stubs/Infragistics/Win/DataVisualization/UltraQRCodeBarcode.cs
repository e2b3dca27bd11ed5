// Stand-in for the vendor control library (not its code): the QR code barcode control.
namespace Infragistics.Win.DataVisualization
{
    public class UltraQRCodeBarcode : GridBarcodeBase
    {
        public EncodingMode EncodingMode { get; set; }
    }
}
