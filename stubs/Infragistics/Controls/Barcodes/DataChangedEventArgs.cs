// Stand-in for the vendor control library (not its code): the data of a barcode's DataChanged event.
using System;

namespace Infragistics.Controls.Barcodes
{
    public class DataChangedEventArgs : EventArgs
    {
        public DataChangedEventArgs(string newData)
        {
            this.NewData = newData;
        }

        public string NewData { get; private set; }
    }
}
