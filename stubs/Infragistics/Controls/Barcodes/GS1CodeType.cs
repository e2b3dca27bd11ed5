// Stand-in for the vendor control library (not its code): the kinds of GS1 DataBar barcode.
namespace Infragistics.Controls.Barcodes
{
    public enum GS1CodeType
    {
        Standard,
        Gtin12,
        GS1DataBarExpanded
    }
}
