// Stand-in for the vendor control library (not its code): the settings of a Word table cell.
using System.Drawing;

namespace Infragistics.Documents.Word
{
	public class TableCellProperties
	{
		public Color? BackColor { get; set; }
		public TableCellVerticalAlignment? VerticalAlignment { get; set; }
		public int ColumnSpan { get; set; } = 1;
		public TableCellVerticalMerge VerticalMerge { get; set; }
		public TableBorderProperties BorderProperties { get; } = new TableBorderProperties();
		/// <summary>In the writer's unit.</summary>
		public Padding? Margins { get; set; }
	}
}
