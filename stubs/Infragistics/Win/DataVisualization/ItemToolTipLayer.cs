// Stand-in for the vendor control library (not its code): a chart layer showing the tooltips of all series at a category.
namespace Infragistics.Win.DataVisualization
{
    public class ItemToolTipLayer : Series
    {
        public int TransitionDuration { get; set; }
        public bool UseInterpolation { get; set; }
    }
}
