// Stand-in for the vendor control library (not its code): the sparkline control, keeping its data source and settings.
using System.Windows.Forms;

namespace Infragistics.Win.DataVisualization
{
    public class UltraSparkline : Control
    {
        public object DataSource { get; set; }
        public string ValueMemberPath { get; set; }
        public double LineThickness { get; set; }
        public SparklineDisplayType DisplayType { get; set; }
        public TrendLineType TrendLineType { get; set; }
        public int TrendLinePeriod { get; set; }
        public Infragistics.Portable.Components.UI.Visibility MarkerVisibility { get; set; }
        public UnknownValuePlotting UnknownValuePlotting { get; set; }
        public double NormalRangeMinimum { get; set; }
        public double NormalRangeMaximum { get; set; }
        public Infragistics.Portable.Components.UI.Visibility NormalRangeVisibility { get; set; }
    }
}
