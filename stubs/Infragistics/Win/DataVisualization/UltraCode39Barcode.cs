// Stand-in for the vendor control library (not its code): the Code 39 barcode control.
namespace Infragistics.Win.DataVisualization
{
    public class UltraCode39Barcode : BarcodeBase
    {
        /// <summary>Code 39 encodes upper-case letters, digits, space and - . $ / + %.</summary>
        protected override bool IsValidData(string data)
        {
            foreach (char c in data ?? string.Empty)
                if (!((c >= 'A' && c <= 'Z') || (c >= '0' && c <= '9') || " -.$/+%".IndexOf(c) >= 0))
                    return false;
            return true;
        }
    }
}
