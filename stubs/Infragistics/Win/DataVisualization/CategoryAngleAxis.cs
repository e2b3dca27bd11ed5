// Stand-in for the vendor control library (not its code): the angle axis of a radial chart, its categories taken from a data source.
namespace Infragistics.Win.DataVisualization
{
    public class CategoryAngleAxis : Axis
    {
        /// <summary>The member path of the category labels.</summary>
        public string Label { get; set; }
        public object DataSource { get; set; }
        public double Interval { get; set; }
        public double StartAngleOffset { get; set; }
    }
}
