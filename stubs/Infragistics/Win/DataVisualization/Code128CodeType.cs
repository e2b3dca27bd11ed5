// Stand-in for the vendor control library (not its code): the kinds of Code 128 barcode.
namespace Infragistics.Win.DataVisualization
{
    public enum Code128CodeType
    {
        Standard,
        UCC
    }
}
