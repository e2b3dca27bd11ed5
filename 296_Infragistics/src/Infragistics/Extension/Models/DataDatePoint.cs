using System;

namespace Infragistics.Extension.Models
{
    /// <summary>
    /// A data point placed by its date; the stock points build on it, and samples read the date of
    /// any such point through this type.
    /// </summary>
    public class DataDatePoint
    {
        public DateTime Date { get; set; }
    }
}
