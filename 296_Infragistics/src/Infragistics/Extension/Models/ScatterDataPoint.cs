namespace Infragistics.Extension.Models
{
    /// <summary>
    /// A point on a scatter chart.
    /// </summary>
    public class ScatterDataPoint
    {
        public double X { get; set; }
        public double Y { get; set; }
    }
}
