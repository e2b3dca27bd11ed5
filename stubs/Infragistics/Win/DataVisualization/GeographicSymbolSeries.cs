// Stand-in for the vendor control library (not its code): a map series of markers at its items' latitude and longitude.
namespace Infragistics.Win.DataVisualization
{
    public class GeographicSymbolSeries : Series
    {
        public string LatitudeMemberPath { get; set; }
        public string LongitudeMemberPath { get; set; }
        public MarkerType MarkerType { get; set; }
        public Brush MarkerBrush { get; set; }
        public Brush MarkerOutline { get; set; }
    }
}
