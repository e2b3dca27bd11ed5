// Stand-in for the vendor control library (not its code): the error correction levels of a PDF417 barcode.
namespace Infragistics.Controls.Barcodes
{
    public enum Pdf417ErrorCorrectionLevel
    {
        Level0,
        Level1,
        Level2,
        Level3,
        Level4,
        Level5,
        Level6,
        Level7,
        Level8,
    }
}
