// Stand-in for the vendor control library (not its code): the Code 39 barcode control.
namespace Infragistics.Win.DataVisualization
{
    public class UltraCode39Barcode : GridBarcodeBase
    {
        /// <summary>Extended Code 39 encodes every ASCII character.</summary>
        public bool Extended { get; set; }
        public bool ShouldGenerateChecksum { get; set; }

        /// <summary>Code 39 encodes upper-case letters, digits, space and - . $ / + % (extended: all ASCII).</summary>
        protected override bool IsValidData(string data)
        {
            if (this.Extended)
            {
                foreach (char c in data ?? string.Empty)
                    if (c > 127)
                        return false;
                return true;
            }
            foreach (char c in data ?? string.Empty)
                if (!((c >= 'A' && c <= 'Z') || (c >= '0' && c <= '9') || " -.$/+%".IndexOf(c) >= 0))
                    return false;
            return true;
        }
    }
}
