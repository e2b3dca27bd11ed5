// Stand-in for the vendor control library (not its code): the radius axis of a polar chart.
namespace Infragistics.Win.DataVisualization
{
    public class NumericRadiusAxis : NumericAxisBase
    {
        /// <summary>The share of the chart's radius at which the axis starts.</summary>
        public double InnerRadiusExtentScale { get; set; }
        /// <summary>The share of the chart's radius the axis spans.</summary>
        public double RadiusExtentScale { get; set; }
    }
}
