// Stand-in for the vendor control library (not its code): the data of a barcode's ErrorMessageDisplaying event.
using System;

namespace Infragistics.Controls.Barcodes
{
    public class ErrorMessageDisplayingEventArgs : EventArgs
    {
        public ErrorMessageDisplayingEventArgs(string errorMessage)
        {
            this.ErrorMessage = errorMessage;
        }

        public string ErrorMessage { get; set; }
    }
}
