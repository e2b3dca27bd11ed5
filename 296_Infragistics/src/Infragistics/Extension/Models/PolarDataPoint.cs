namespace Infragistics.Extension.Models
{
    /// <summary>
    /// A point given by its angle and its distance from the centre.
    /// </summary>
    public class PolarDataPoint
    {
        public double Angle { get; set; }
        public double Radius { get; set; }
    }
}
