// Stand-in for the vendor control library (not its code): the Code 128 barcode control.
namespace Infragistics.Win.DataVisualization
{
    public class UltraCode128Barcode : BarcodeBase
    {
    }
}
