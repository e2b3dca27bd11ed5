// Stand-in for the vendor control library (not its code): the Code 128 barcode control.
namespace Infragistics.Win.DataVisualization
{
    public class UltraCode128Barcode : GridBarcodeBase
    {
        private Code128CodeType codeType;

        /// <summary>Standard Code 128 or its UCC/EAN-128 form (data as (identifier)value pairs).</summary>
        public Code128CodeType CodeType
        {
            get { return codeType; }
            set { codeType = value; Invalidate(); }
        }
    }
}
