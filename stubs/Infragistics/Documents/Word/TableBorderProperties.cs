// Stand-in for the vendor control library (not its code): the borders of a Word table or cell (unset: the default).
namespace Infragistics.Documents.Word
{
	public class TableBorderProperties
	{
		public TableBorderStyle? Style { get; set; }
		public TableBorderSides? Sides { get; set; }
	}
}
