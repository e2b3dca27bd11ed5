// Stand-in for the vendor control library (not its code): the format data of a worksheet cell.
namespace Infragistics.Documents.Excel
{
	public class WorksheetCellFormatData
	{
		private CellFill fillResolved = CellFill.NoColor;
		private WorkbookColorInfo fontColorInfoResolved = WorkbookColorInfo.Automatic;

		public CellFill FillResolved
		{
			get { return this.fillResolved; }
			set { this.fillResolved = value; }
		}

		public WorkbookColorInfo FontColorInfoResolved
		{
			get { return this.fontColorInfoResolved; }
			set { this.fontColorInfoResolved = value; }
		}
	}
}
