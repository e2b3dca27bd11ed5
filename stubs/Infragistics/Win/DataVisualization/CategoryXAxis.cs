// Stand-in for the vendor control library (not its code): a horizontal axis of categories taken from a data source.
namespace Infragistics.Win.DataVisualization
{
    public class CategoryXAxis : Axis
    {
        /// <summary>The member path of the category labels.</summary>
        public string Label { get; set; }
        public object DataSource { get; set; }

        /// <summary>Asks the axis to draw its labels again (the stand-in draws nothing).</summary>
        public void RenderAxis()
        {
        }
        public double Interval { get; set; }
        public bool UseClusteringMode { get; set; }
    }
}
