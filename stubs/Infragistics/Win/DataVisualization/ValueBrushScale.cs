// Stand-in for the vendor control library (not its code): the brushes a bubble series fills with, chosen by a value in a range.
namespace Infragistics.Win.DataVisualization
{
    public class ValueBrushScale
    {
        public BrushCollection Brushes { get; set; } = new BrushCollection();
        public bool IsLogarithmic { get; set; }
        public int LogarithmBase { get; set; }
        public double MinimumValue { get; set; }
        public double MaximumValue { get; set; }
    }
}
