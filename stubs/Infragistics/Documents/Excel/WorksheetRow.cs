// Stand-in for the vendor control library (not its code): a worksheet row of cells.
namespace Infragistics.Documents.Excel
{
	public class WorksheetRow
	{
		private readonly WorksheetCellCollection cells = new WorksheetCellCollection();

		internal WorksheetRow(int index)
		{
			this.Index = index;
			this.cells.Row = this;
		}

		/// <summary>The worksheet the row belongs to.</summary>
		public Worksheet Worksheet { get; internal set; }

		public int Index { get; private set; }

		/// <summary>The row height in twentieths of a point, as set (-1: the default height).</summary>
		public int Height { get; set; } = -1;

		public WorksheetCellCollection Cells
		{
			get { return this.cells; }
		}

		public void SetCellValue(int columnIndex, object value)
		{
			this.Cells[columnIndex].Value = value;
		}
	}
}
