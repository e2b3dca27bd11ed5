// Stand-in for the vendor control library (not its code): the address of a rectangular block of worksheet cells.
namespace Infragistics.Documents.Excel
{
	public struct WorksheetRegionAddress
	{
		public static readonly WorksheetRegionAddress InvalidReference = new WorksheetRegionAddress(-1, -1, -1, -1);

		private readonly int firstRowIndex;
		private readonly int lastRowIndex;
		private readonly int firstColumnIndex;
		private readonly int lastColumnIndex;

		public WorksheetRegionAddress(int firstRowIndex, int lastRowIndex, int firstColumnIndex, int lastColumnIndex)
		{
			this.firstRowIndex = firstRowIndex;
			this.lastRowIndex = lastRowIndex;
			this.firstColumnIndex = firstColumnIndex;
			this.lastColumnIndex = lastColumnIndex;
		}

		public int FirstRowIndex { get { return this.firstRowIndex; } }

		public int LastRowIndex { get { return this.lastRowIndex; } }

		public int FirstColumnIndex { get { return this.firstColumnIndex; } }

		public int LastColumnIndex { get { return this.lastColumnIndex; } }

		public bool IsValid
		{
			get { return this.firstRowIndex >= 0 && this.firstColumnIndex >= 0 && this.lastRowIndex >= this.firstRowIndex && this.lastColumnIndex >= this.firstColumnIndex; }
		}

		// The address in A1 notation, e.g. "B2:D9".
		public override string ToString()
		{
			if (!this.IsValid)
				return "#REF!";
			return WorksheetRegion.ColumnName(this.firstColumnIndex) + (this.firstRowIndex + 1) + ":" + WorksheetRegion.ColumnName(this.lastColumnIndex) + (this.lastRowIndex + 1);
		}
	}
}
