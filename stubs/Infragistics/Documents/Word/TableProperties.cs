// Stand-in for the vendor control library (not its code): the settings of a Word table.
namespace Infragistics.Documents.Word
{
	public class TableProperties
	{
		public TableBorderProperties BorderProperties { get; } = new TableBorderProperties();
		public TableLayout Layout { get; set; }
		/// <summary>The table's width as a percentage of the page width (0: from the columns).</summary>
		public float PreferredWidthAsPercentage { get; set; }
	}
}
