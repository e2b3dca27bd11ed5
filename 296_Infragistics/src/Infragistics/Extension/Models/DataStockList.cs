using System.Collections.Generic;

namespace Infragistics.Extension.Models
{
    /// <summary>
    /// A list of stock points, the form in which stock data is handed to the charts.
    /// </summary>
    public class DataStockList : List<DataStockPoint>
    {
        /// <summary>The company whose stock the points are, shown as a chart's title.</summary>
        public string CompanyName { get; set; }
    }
}
