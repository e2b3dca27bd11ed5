// Stand-in for the vendor control library (not its code): a marker drawn as the text of a member of each data item.
namespace Infragistics.Win.DataVisualization
{
    public class TextMarkerTemplate : DataTemplate
    {
        /// <summary>The name of the data item's member whose value the marker shows.</summary>
        public string TextMemberPath { get; set; }
    }
}
