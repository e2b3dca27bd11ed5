namespace Infragistics.Extension.Models
{
    /// <summary>
    /// A bubble: its position, its size and a label.
    /// </summary>
    public class BubbleDataPoint
    {
        public double X { get; set; }
        public double Y { get; set; }
        public double Radius { get; set; }
        public string Label { get; set; }
    }
}
