// GeoLocation (a named point: the symbol series' data items) is in none of this part's files: written for the form's use.
namespace Infragistics.Samples
{
    public class GeoLocation
    {
        public string Name { get; set; }
        /// <summary>The longitude.</summary>
        public double X { get; set; }
        /// <summary>The latitude.</summary>
        public double Y { get; set; }
    }
}
