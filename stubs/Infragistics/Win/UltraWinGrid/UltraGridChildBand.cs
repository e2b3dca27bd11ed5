// Stand-in for the vendor control library (not its code): the rows of one child band under a row.
namespace Infragistics.Win.UltraWinGrid
{
	public class UltraGridChildBand
	{
		internal UltraGridChildBand(UltraGridRow parentRow, RowsCollection rows)
		{
			this.ParentRow = parentRow;
			this.Rows = rows;
		}

		public UltraGridRow ParentRow { get; private set; }
		public RowsCollection Rows { get; private set; }

		public UltraGridBand Band
		{
			get { return this.Rows.Band; }
		}
	}
}
