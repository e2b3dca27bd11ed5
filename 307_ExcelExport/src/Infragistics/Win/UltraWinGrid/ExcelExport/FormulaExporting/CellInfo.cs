/*
 * Identifies one grid cell by its column and row so it can key dictionaries, and reports that
 * column's formula text as a formula target.
 */
namespace Infragistics.Win.UltraWinGrid.ExcelExport.FormulaExporting
{
	struct CellInfo : IFormulaTargetInfo
	{
		private readonly UltraGridColumn gridColumn;
		private readonly UltraGridRow gridRow;

		public CellInfo( UltraGridColumn gridColumn, UltraGridRow gridRow )
		{
			this.gridColumn = gridColumn;
			this.gridRow = gridRow;
		}

		public UltraGridColumn GridColumn
		{
			get
			{
				return this.gridColumn;
			}
		}

		public UltraGridRow GridRow
		{
			get
			{
				return this.gridRow;
			}
		}

		/// <summary>
		/// Looks the cell up in the row's Cells collection by column on every call instead of
		/// storing it.
		/// </summary>
		public UltraGridCell GetCell()
		{
			return this.gridRow.Cells[ this.gridColumn ];
		}

		public string FormulaString
		{
			get
			{
				return this.gridColumn.Formula;
			}
		}

		public override bool Equals( object obj )
		{
			if ( !( obj is CellInfo ) )
				return false;

			CellInfo compareTo = (CellInfo)obj;

			return this.gridColumn == compareTo.gridColumn &&
				this.gridRow == compareTo.gridRow;
		}

		/// <summary>
		/// Equals compares the same two fields, so equal pairs always produce equal hashes.
		/// </summary>
		public override int GetHashCode()
		{
			return this.GridColumn.GetHashCode() | ( this.gridRow.GetHashCode() << 16 );
		}
	}
}
