// Stand-in for the vendor control library (not its code): a series drawing contour lines through X/Y points by a value, filled from a brush scale.
namespace Infragistics.Win.DataVisualization
{
    public class ScatterContourSeries : Series
    {
        public string XMemberPath { get; set; }
        public string YMemberPath { get; set; }
        public string ValueMemberPath { get; set; }
        public NumericXAxis XAxis { get; set; }
        public NumericYAxis YAxis { get; set; }
        public ValueBrushScale FillScale { get; set; }

        /// <summary>What picks the contour values; a linear resolver until another is set.</summary>
        public ContourValueResolver ValueResolver { get; set; } = new LinearContourValueResolver();
    }
}
