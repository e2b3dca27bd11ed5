// Stand-in for the vendor control library (not its code): a chart layer highlighting the category under the pointer.
namespace Infragistics.Win.DataVisualization
{
    public class CategoryHighlightLayer : Series
    {
        public double Opacity { get; set; }
        public int TransitionDuration { get; set; }
        public bool UseInterpolation { get; set; }
    }
}
