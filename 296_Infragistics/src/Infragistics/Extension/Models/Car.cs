namespace Infragistics.Extension.Models
{
    /// <summary>
    /// A car model of one brand and model year.
    /// </summary>
    public class Car
    {
        public string Brand { get; set; }
        public string Model { get; set; }
        public int Year { get; set; }

        public override string ToString()
        {
            return string.Format("{0} {1} ({2})", Brand, Model, Year);
        }
    }
}
