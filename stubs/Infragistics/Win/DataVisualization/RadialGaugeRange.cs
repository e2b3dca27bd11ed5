// Stand-in for the vendor control library (not its code): a coloured band of a radial gauge's scale.
namespace Infragistics.Win.DataVisualization
{
    public class RadialGaugeRange
    {
        public string Name { get; set; }
        public Brush Brush { get; set; }
        public Brush Outline { get; set; }
        public double StartValue { get; set; }
        public double EndValue { get; set; }
        public double OuterStartExtent { get; set; }
        public double OuterEndExtent { get; set; }
        public double InnerStartExtent { get; set; }
        public double InnerEndExtent { get; set; }
    }
}
