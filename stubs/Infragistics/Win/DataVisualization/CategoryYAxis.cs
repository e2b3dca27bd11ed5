// Stand-in for the vendor control library (not its code): a vertical axis of categories taken from a data source.
namespace Infragistics.Win.DataVisualization
{
    public class CategoryYAxis : Axis
    {
        /// <summary>The member path of the category labels.</summary>
        public string Label { get; set; }
        public object DataSource { get; set; }
        /// <summary>The share of each category band left empty between its bars.</summary>
        public double Gap { get; set; }
    }
}
