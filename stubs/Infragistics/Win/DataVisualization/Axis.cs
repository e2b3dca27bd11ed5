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
        public bool IsInverted { get; set; }
        /// <summary>The axis this one crosses, at CrossingValue on that axis's scale.</summary>
        public Axis CrossingAxis { get; set; }
        public object CrossingValue { get; set; }
        public string Title { get; set; }
        public AxisTitlePosition TitlePosition { get; set; }
        public double TitleAngle { get; set; }
        public Brush MajorStroke { get; set; }
        public double MajorStrokeThickness { get; set; }
        public Brush Stroke { get; set; }
        public double StrokeThickness { get; set; }

        /// <summary>Redraws the axis (the stand-in draws no chart).</summary>
        public void RenderAxis()
        {
        }
    }
}
