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

        /// <summary>Saves the control's image (as drawn) to a file in the given format.</summary>
        public void SaveTo(string fileName, System.Drawing.Imaging.ImageFormat format)
        {
            using (var bitmap = ToBitmap())
                bitmap.Save(fileName, format);
        }

        /// <summary>Saves the control's image (as drawn) to a stream in the given format.</summary>
        public void SaveTo(System.IO.Stream stream, System.Drawing.Imaging.ImageFormat format)
        {
            using (var bitmap = ToBitmap())
                bitmap.Save(stream, format);
        }

        private System.Drawing.Bitmap ToBitmap()
        {
            var bitmap = new System.Drawing.Bitmap(Math.Max(1, Width), Math.Max(1, Height));
            DrawToBitmap(bitmap, new System.Drawing.Rectangle(0, 0, bitmap.Width, bitmap.Height));
            return bitmap;
        }

        public string ErrorMessageText { get; set; }
        public bool ShowText { get; set; }
        /// <summary>The barcode's width to height ratio (square until set).</summary>
        public double WidthToHeightRatio { get; set; } = 1;
        public double XDimension { get; set; }
        public BarsFillMode BarsFillMode { get; set; }

        // Kept as a number, also in its type, so that a barcode loads and its Stretch is set where
        // WPF (PresentationCore) is missing (Mono): VB callers hand WPF's Stretch values to it as numbers.
        private int stretch;

        /// <summary>How the barcode fills its area (the value of WPF's Stretch).</summary>
        public int Stretch
        {
            get { return stretch; }
            set { stretch = value; Invalidate(); }
        }
    }
}
