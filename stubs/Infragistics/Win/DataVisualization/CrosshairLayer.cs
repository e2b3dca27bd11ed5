// Stand-in for the vendor control library (not its code): a chart layer showing crosshair lines at the pointer.
namespace Infragistics.Win.DataVisualization
{
    public class CrosshairLayer : Series
    {
        public bool IsAxisAnnotationEnabled { get; set; }
        public bool UseInterpolation { get; set; }
        public Infragistics.Portable.Components.UI.Visibility HorizontalLineVisibility { get; set; }
        public Infragistics.Portable.Components.UI.Visibility VerticalLineVisibility { get; set; }
    }
}
