// Stand-in for the vendor control library (not its code): the Intelligent Mail barcode control.
namespace Infragistics.Win.DataVisualization
{
    public class UltraIntelligentMailBarcode : GridBarcodeBase
    {
    }
}
