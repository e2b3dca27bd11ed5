// Stand-in for the vendor control library (not its code): the Interleaved 2 of 5 barcode control.
namespace Infragistics.Win.DataVisualization
{
    public class UltraInterleaved2Of5Barcode : GridBarcodeBase
    {
        public bool ShouldGenerateChecksum { get; set; }
    }
}
