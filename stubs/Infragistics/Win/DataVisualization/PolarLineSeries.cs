// Stand-in for the vendor control library (not its code): a polar series drawn as straight lines through its angle and radius values.
namespace Infragistics.Win.DataVisualization
{
    public class PolarLineSeries : Series
    {
        public NumericAngleAxis AngleAxis { get; set; }
        public NumericRadiusAxis RadiusAxis { get; set; }
        public string AngleMemberPath { get; set; }
        public string RadiusMemberPath { get; set; }
        public MarkerType MarkerType { get; set; }
        public double Opacity { get; set; } = 1;
    }
}
