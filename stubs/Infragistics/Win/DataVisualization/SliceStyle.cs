// Stand-in for the vendor control library (not its code): the look of funnel chart slices in one state (selected or unselected).
namespace Infragistics.Win.DataVisualization
{
    public class SliceStyle
    {
        public double Opacity { get; set; } = 1.0;
    }
}
