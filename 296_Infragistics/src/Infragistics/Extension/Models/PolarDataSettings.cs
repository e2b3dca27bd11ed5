namespace Infragistics.Extension.Models
{
    /// <summary>
    /// The points a PolarDataModel makes: DataPoints points whose angle starts at AngleStart and
    /// grows by AngleInterval each point, and whose radius starts at RadiusStart and grows by
    /// RadiusInterval, each kept within its Min and Max.
    /// </summary>
    public class PolarDataSettings
    {
        public int DataPoints { get; set; } = 36;

        public double AngleStart { get; set; }
        public double AngleMin { get; set; }
        public double AngleMax { get; set; } = 360;
        public double AngleInterval { get; set; } = 10;

        public double RadiusStart { get; set; } = 50;
        public double RadiusMin { get; set; }
        public double RadiusMax { get; set; } = 100;
        public double RadiusInterval { get; set; }
    }
}
