// Stand-in for the vendor control library (not its code): a map series of markers at its items' latitude and longitude.
namespace Infragistics.Win.DataVisualization
{
    public class GeographicProportionalSymbolSeries : Series
    {
        public string LatitudeMemberPath { get; set; }
        public string LongitudeMemberPath { get; set; }
        public MarkerType MarkerType { get; set; }
        public Brush MarkerBrush { get; set; }
        public Brush MarkerOutline { get; set; }
        public string RadiusMemberPath { get; set; }
        public string FillMemberPath { get; set; }
        public SizeScale RadiusScale { get; set; } = new SizeScale();
        public ValueBrushScale FillScale { get; set; }
    }
}
