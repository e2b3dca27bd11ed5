// Stand-in for the vendor control library (not its code): a shape placed on a worksheet between two anchor cells.
using System.Drawing;

namespace Infragistics.Documents.Excel
{
	public abstract class WorksheetShape
	{
		/// <summary>The cell the shape's top left corner sits in, and the corner's offset in that cell (in hundredths of the cell).</summary>
		public WorksheetCell TopLeftCornerCell { get; set; }
		public PointF TopLeftCornerPosition { get; set; }

		/// <summary>The cell the shape's bottom right corner sits in, and the corner's offset in that cell.</summary>
		public WorksheetCell BottomRightCornerCell { get; set; }
		public PointF BottomRightCornerPosition { get; set; }

		/// <summary>The worksheet the shape was added to.</summary>
		public Worksheet Worksheet { get; internal set; }
	}
}
