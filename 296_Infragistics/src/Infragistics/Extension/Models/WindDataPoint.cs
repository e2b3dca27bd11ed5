namespace Infragistics.Extension.Models
{
    /// <summary>
    /// A wind measurement: the direction in degrees and the speed.
    /// </summary>
    public class WindDataPoint
    {
        public double Direction { get; set; }
        public double Speed { get; set; }
    }
}
