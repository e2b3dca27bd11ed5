using System;

namespace Infragistics.Extension.Models
{
    /// <summary>
    /// One trading period of a stock: its date (from DataDatePoint), the four prices and the traded volume. Charts
    /// bind to these properties by name (Date, Open, High, Low, Close, Volume).
    /// </summary>
    public class DataStockPoint : DataDatePoint
    {
        public double Open { get; set; }
        public double High { get; set; }
        public double Low { get; set; }
        public double Close { get; set; }
        public double Volume { get; set; }
    }
}
