// Stand-in for the vendor control library (not its code): the kinds of EAN/UPC barcode.
namespace Infragistics.Controls.Barcodes
{
    public enum EanUpcCodeType
    {
        Ean13,
        Ean8,
        UpcA,
        UpcE,
        Isbn,
        UPC,
    }
}
