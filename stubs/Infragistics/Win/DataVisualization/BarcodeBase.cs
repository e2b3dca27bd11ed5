// Stand-in for the vendor control library (not its code): the base of the barcode controls, keeping the data and display settings.
using System;
using System.Windows.Forms;
using Infragistics.Controls.Barcodes;

namespace Infragistics.Win.DataVisualization
{
    public class BarcodeBase : Control
    {
        private string data;

        public string Data
        {
            get { return data; }
            set
            {
                if (data == value) return;
                data = value;
                OnDataChanged(new DataChangedEventArgs(value));
                if (!IsValidData(value))
                    ErrorMessageDisplaying?.Invoke(this, new ErrorMessageDisplayingEventArgs(ErrorMessageText ?? "Invalid data"));
            }
        }

        public event EventHandler<DataChangedEventArgs> DataChanged;

        /// <summary>Raised when the data cannot be encoded and an error message shows instead.</summary>
        public event EventHandler<ErrorMessageDisplayingEventArgs> ErrorMessageDisplaying;

        protected virtual void OnDataChanged(DataChangedEventArgs e)
        {
            DataChanged?.Invoke(this, e);
            Invalidate();
        }

        /// <summary>Whether the symbology can encode the data (every data by default).</summary>
        protected virtual bool IsValidData(string data)
        {
            return true;
        }

        public string ErrorMessageText { get; set; }
        public bool ShowText { get; set; }
        public double WidthToHeightRatio { get; set; }
        public double XDimension { get; set; }
        public BarsFillMode BarsFillMode { get; set; }

        // Kept as a number so that a barcode loads where WPF (PresentationCore) is missing (Mono);
        // only reading or setting Stretch needs it there.
        private int stretch;

        /// <summary>How the barcode fills its area (WPF's Stretch).</summary>
        public System.Windows.Media.Stretch Stretch
        {
            get { return (System.Windows.Media.Stretch)stretch; }
            set { stretch = (int)value; Invalidate(); }
        }
    }
}
