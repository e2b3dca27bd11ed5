// Stand-in for the vendor control library (not its code): the base of the barcode controls the barcode samples list together.
namespace Infragistics.Win.DataVisualization
{
    public class GridBarcodeBase : BarcodeBase
    {
    }
}
