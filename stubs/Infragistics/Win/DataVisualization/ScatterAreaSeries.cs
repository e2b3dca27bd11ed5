// Stand-in for the vendor control library (not its code): a scatter series filling the area between its X/Y points with colours from a colour scale.
namespace Infragistics.Win.DataVisualization
{
    public class ScatterAreaSeries : ScatterBase
    {
        public string ColorMemberPath { get; set; }
        public ColorScale ColorScale { get; set; }
    }
}
