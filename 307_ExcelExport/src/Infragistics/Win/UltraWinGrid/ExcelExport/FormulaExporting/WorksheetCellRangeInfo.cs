using Infragistics.Documents.Excel;
using System;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinGrid.ExcelExport.FormulaExporting
{
	/// <summary>
	/// Collects worksheet cells for a reference and tracks whether they share one worksheet and one
	/// column, which a single region requires.
	/// </summary>
	class WorksheetCellRangeInfo
	{
		private List<WorksheetCellInfo> worksheetCellInfos;
		private bool hasCellsInMultipleWorksheets;
		private bool hasCellsInMultipleColumns;
		private Worksheet worksheet;
		/// <summary>
		/// -1 marks that no column has been seen yet.
		/// </summary>
		private int columnIndex = -1;

		public WorksheetCellRangeInfo()
			: this( 0 )
		{ }

		public WorksheetCellRangeInfo( int initialCapacity )
		{
			// With capacity 0 the list stays null and is created lazily on first add.
			if ( initialCapacity != 0 )
			{
				this.worksheetCellInfos = new List<WorksheetCellInfo>( initialCapacity );
			}
		}

		private List<WorksheetCellInfo> WorksheetCellInfos
		{
			get
			{
				if ( this.worksheetCellInfos == null )
					this.worksheetCellInfos = new List<WorksheetCellInfo>();

				return this.worksheetCellInfos;
			}
		}

		public bool HasCellsInMultipleColumns
		{
			get
			{
				return this.hasCellsInMultipleColumns;
			}
		}

		public bool HasCellsInMultipleWorksheets
		{
			get
			{
				return this.hasCellsInMultipleWorksheets;
			}
		}

		/// <summary>
		/// Gets a boolean specifying whether the cells are all contiguous or not. Cells that are
		/// contiguous can be represented using worksheet region. A worksheet region ranges from 
		/// the upper left most cell to the lower right-most cell.
		/// </summary>
		public bool IsContiguous
		{
			get
			{
				if ( this.hasCellsInMultipleColumns )
					return false;

				if ( this.worksheetCellInfos != null && this.worksheetCellInfos.Count > 0 )
				{
					// Sorts the stored list in place as a side effect, so GetWorksheetCellInfos
					// returns row order after this is read.
					this.worksheetCellInfos.Sort( MappingManager.WorksheetCellComparer );
					int newRowIndex = this.worksheetCellInfos[ 0 ].RowIndex;

					for ( int i = 1; i < this.worksheetCellInfos.Count; i++ )
					{
						WorksheetCellInfo worksheetCellInfo = this.worksheetCellInfos[ i ];

						// Rows must be strictly consecutive; a duplicate row index also breaks
						// contiguity.
						if ( worksheetCellInfo.RowIndex != newRowIndex + 1 )
							return false;

						newRowIndex = worksheetCellInfo.RowIndex;
					}
				}

				return true;
			}
		}

		public Worksheet Worksheet
		{
			get
			{
				return this.worksheet;
			}
		}

		public void AddWorksheetCellInfo( WorksheetCellInfo worksheetCellInfo )
		{
			if ( !this.hasCellsInMultipleWorksheets )
			{
				if ( this.worksheet == null )
					this.worksheet = worksheetCellInfo.Worksheet;
				else if ( worksheetCellInfo.Worksheet != this.Worksheet )
				{
					this.hasCellsInMultipleWorksheets = true;
					// Cells on different worksheets are also flagged as multi-column so that
					// IsContiguous reports false.
					this.hasCellsInMultipleColumns = true;
				}
			}

			if ( !this.hasCellsInMultipleColumns )
			{
				if ( this.columnIndex == -1 )
					this.columnIndex = worksheetCellInfo.ColumnIndex;
				else if ( worksheetCellInfo.ColumnIndex != this.columnIndex )
					this.hasCellsInMultipleColumns = true;
			}

			this.WorksheetCellInfos.Add( worksheetCellInfo );
		}

		public WorksheetCellInfo[] GetWorksheetCellInfos()
		{
			return this.WorksheetCellInfos.ToArray();
		}

		/// <summary>
		/// Gets a worksheet region that is formed by the upper most left cell to the bottom right most cell.
		/// </summary>
		public WorksheetRegion GetWorksheetRegion()
		{
			if ( !this.IsContiguous )
				throw new InvalidOperationException( "Cannot create a WorksheetRegion for non-contiguous cells" );

			// if we don't have any cells, there is no region
			if ( this.WorksheetCellInfos.Count == 0 )
				return null;

			// After sorting, the first and last cells give the region's top and bottom, for
			// example rows 4 and 7 give a region over rows 4 to 7 of the shared column.
			this.WorksheetCellInfos.Sort( MappingManager.WorksheetCellComparer );
			WorksheetCellInfo firstCellInRegion = this.WorksheetCellInfos[ 0 ];
			WorksheetCellInfo lastCellInRegion = this.WorksheetCellInfos[ this.WorksheetCellInfos.Count - 1 ];

			return new WorksheetRegion( this.Worksheet,
					firstCellInRegion.RowIndex,
					firstCellInRegion.ColumnIndex,
					lastCellInRegion.RowIndex,
					lastCellInRegion.ColumnIndex );
		}
	}
}
