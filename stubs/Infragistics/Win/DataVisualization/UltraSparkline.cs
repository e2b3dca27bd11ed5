// Stand-in for the vendor control library (not its code): the sparkline control, keeping its data source and settings.
using System.Windows.Forms;

namespace Infragistics.Win.DataVisualization
{
    /// <summary>
    /// This stub only stores its settings and draws nothing, never reading DataSource, unlike the
    /// library's sparkline, which plots the data.
    /// </summary>
    public class UltraSparkline : Control
    {
        public object DataSource { get; set; }
        public string ValueMemberPath { get; set; }
        public string LabelMemberPath { get; set; }
        public Infragistics.Portable.Components.UI.Visibility HorizontalAxisVisibility { get; set; }
        public Infragistics.Portable.Components.UI.Visibility VerticalAxisVisibility { get; set; }
        public double LineThickness { get; set; }
        public SparklineDisplayType DisplayType { get; set; }
        public TrendLineType TrendLineType { get; set; }
        public int TrendLinePeriod { get; set; }
        public Infragistics.Portable.Components.UI.Visibility MarkerVisibility { get; set; }
        public Infragistics.Portable.Components.UI.Visibility HighMarkerVisibility { get; set; }
        public Infragistics.Portable.Components.UI.Visibility LowMarkerVisibility { get; set; }
        public Infragistics.Portable.Components.UI.Visibility FirstMarkerVisibility { get; set; }
        public Infragistics.Portable.Components.UI.Visibility LastMarkerVisibility { get; set; }
        public Infragistics.Portable.Components.UI.Visibility NegativeMarkerVisibility { get; set; }
        public UnknownValuePlotting UnknownValuePlotting { get; set; }
        public double NormalRangeMinimum { get; set; }
        public double NormalRangeMaximum { get; set; }
        public Infragistics.Portable.Components.UI.Visibility NormalRangeVisibility { get; set; }
        public Brush NormalRangeFill { get; set; }
        public Brush MarkerBrush { get; set; }
        public double MarkerSize { get; set; }
    }
}
