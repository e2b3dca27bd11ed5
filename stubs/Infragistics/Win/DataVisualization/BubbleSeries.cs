// Stand-in for the vendor control library (not its code): a scatter series drawn as bubbles sized (and filled) by a value.
namespace Infragistics.Win.DataVisualization
{
    public class BubbleSeries : ScatterBase
    {
        public string RadiusMemberPath { get; set; }
        public SizeScale RadiusScale { get; set; }
        public string LabelMemberPath { get; set; }
        public string FillMemberPath { get; set; }
        public ValueBrushScale FillScale { get; set; }
        public Brush MarkerBrush { get; set; }
        public LegendBase Legend { get; set; }
    }
}
