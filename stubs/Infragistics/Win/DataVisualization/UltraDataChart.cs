// Stand-in for the vendor control library (not its code): the data chart control, keeping its axes, series and settings.
using System.Collections.ObjectModel;
using System.Windows.Forms;

namespace Infragistics.Win.DataVisualization
{
    public class UltraDataChart : Control
    {
        public Collection<Axis> Axes { get; } = new Collection<Axis>();
        public Collection<Series> Series { get; } = new Collection<Series>();
        public Brush PlotAreaBackground { get; set; }
        public Brush DefaultAxisMajorStroke { get; set; }
        public bool VerticalZoomable { get; set; }
        public bool HorizontalZoomable { get; set; }
    }
}
