// Stand-in for the vendor control library (not its code): how a QR code barcode encodes its data.
namespace Infragistics.Win.DataVisualization
{
    public enum EncodingMode
    {
        Undefined,
        Numeral,
        AlphaNumeral,
        EightBit,
        Kanji,
    }
}
