// Stand-in for the vendor control library (not its code): the Royal Mail barcode control.
namespace Infragistics.Win.DataVisualization
{
    public class UltraRoyalMailBarcode : GridBarcodeBase
    {
    }
}
