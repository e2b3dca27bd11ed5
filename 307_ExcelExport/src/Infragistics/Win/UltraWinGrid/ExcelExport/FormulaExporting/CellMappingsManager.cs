/*
 * Maps grid cells to worksheet cell positions. Lookups go through two levels: an outer dictionary
 * keyed by grid column holds a separate dictionary of cell-to-position entries for each column.
 * Both levels are created lazily the first time they are touched.
 */
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinGrid.ExcelExport.FormulaExporting
{
	class CellMappingsManager
	{
		#region Instance Fields

		Dictionary<UltraGridColumn, Dictionary<CellInfo, WorksheetCellInfo>> columnMappings;

		#endregion Instance Fields

		#region Properties

		private Dictionary<UltraGridColumn, Dictionary<CellInfo, WorksheetCellInfo>> ColumnMappings
		{
			get
			{
				if ( this.columnMappings == null )
				{
					this.columnMappings = new Dictionary<UltraGridColumn, Dictionary<CellInfo, WorksheetCellInfo>>();
				}

				return this.columnMappings;
			}
		}

		#endregion Properties

		#region Methods

		/// <summary>
		/// A miss creates and stores an empty inner dictionary, so even a failed
		/// TryGetWorksheetCellInfo leaves an entry for that column.
		/// </summary>
		private Dictionary<CellInfo, WorksheetCellInfo> GetCellMappings( UltraGridColumn column )
		{
			Dictionary<CellInfo, WorksheetCellInfo> dictionary;
			if ( this.ColumnMappings.TryGetValue( column, out dictionary ) )
				return dictionary;

			dictionary = new Dictionary<CellInfo, WorksheetCellInfo>();
			this.ColumnMappings[ column ] = dictionary;

			return dictionary;
		}

		public bool TryGetWorksheetCellInfo( CellInfo cellInfo, out WorksheetCellInfo worksheetCellInfo )
		{
			return this.GetCellMappings( cellInfo.GridColumn ).TryGetValue( cellInfo, out worksheetCellInfo );
		}

		public void MapWorksheetCell( CellInfo cellInfo, WorksheetCellInfo workSheetCellInfo )
		{
			// Assigning by index replaces any earlier position for the same cell instead of
			// throwing.
			this.GetCellMappings( cellInfo.GridColumn )[ cellInfo ] = workSheetCellInfo;
		}

		#endregion Methods
	}
}
