// Stand-in for the vendor control library (not its code): a radial series drawn as a filled area along a category angle axis.
namespace Infragistics.Win.DataVisualization
{
    public class RadialAreaSeries : Series
    {
        public CategoryAngleAxis AngleAxis { get; set; }
        public NumericRadiusAxis ValueAxis { get; set; }
        public string ValueMemberPath { get; set; }
        public UltraLegend Legend { get; set; }
        public MarkerType MarkerType { get; set; }
    }
}
