// Stand-in for the vendor control library (not its code): the modes of a MaxiCode barcode.
namespace Infragistics.Controls.Barcodes
{
    public enum ModeIndicator
    {
        Mode2 = 2,
        Mode3 = 3,
        Mode4 = 4,
        Mode5 = 5,
        Mode6 = 6,
    }
}
