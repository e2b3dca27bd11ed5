// Stand-in for the vendor control library (not its code): the base of the chart axes, keeping its label settings.
using Infragistics.Portable.Components.UI;
using Padding = System.Windows.Forms.Padding;

namespace Infragistics.Win.DataVisualization
{
    public abstract class Axis
    {
        public event AxisFormatLabelHandler FormatLabel;

        public bool LabelsVisible { get; set; } = true;
        public double LabelAngle { get; set; }
        public double LabelExtent { get; set; }
        public double LabelFontSize { get; set; }
        public Padding LabelMargin { get; set; }
        public Brush LabelTextColor { get; set; }
        public HorizontalAlignment LabelHorizontalAlignment { get; set; }
        public VerticalAlignment LabelVerticalAlignment { get; set; }
        public AxisLabelsLocation LabelLocation { get; set; }
    }
}
