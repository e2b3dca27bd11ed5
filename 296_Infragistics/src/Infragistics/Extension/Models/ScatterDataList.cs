using System.Collections.Generic;

namespace Infragistics.Extension.Models
{
    /// <summary>
    /// The points of a scatter chart.
    /// </summary>
    public class ScatterDataList : List<ScatterDataPoint>
    {
    }
}
