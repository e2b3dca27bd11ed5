// Stand-in for the vendor control library (not its code): the settings of a Word table row.
namespace Infragistics.Documents.Word
{
	public class TableRowProperties
	{
		/// <summary>Repeated at the top of each page the table runs on to.</summary>
		public bool IsHeaderRow { get; set; }
		public bool AllowPageBreak { get; set; } = true;
	}
}
