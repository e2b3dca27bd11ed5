using System;
using Infragistics.Extension.Models;

namespace Infragistics.Extension.Services
{
    /// <summary>
    /// What DataStockService hands its listeners each update: the point that was received.
    /// </summary>
    public class DataStockReceivedEventArgs : EventArgs
    {
        public DataStockReceivedEventArgs(DataStockPoint point)
        {
            Point = point;
        }

        public DataStockPoint Point { get; private set; }
    }
}
