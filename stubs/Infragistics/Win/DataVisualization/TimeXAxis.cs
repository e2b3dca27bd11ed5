// Stand-in for the vendor control library (not its code): a horizontal axis of dates taken from a data source.
namespace Infragistics.Win.DataVisualization
{
    public class TimeXAxis : Axis
    {
        /// <summary>The member path of the dates.</summary>
        public string DateTimeMemberPath { get; set; }
        public object DataSource { get; set; }
    }
}
