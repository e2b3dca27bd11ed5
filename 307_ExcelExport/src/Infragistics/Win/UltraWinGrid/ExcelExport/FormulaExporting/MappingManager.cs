/*
 * Links the export layout of an UltraGrid to the real grid and records where each exported cell
 * and summary was written in the workbook, so that formulas can later become worksheet references.
 * During export, MapWorksheetCell is called for each written cell or summary. It stores the
 * position, marks the row as exported and queues targets whose column or summary settings carry a
 * formula. Lookups such as GetWorksheetCellInfo, GetWorksheetCells and WasRowExported read those
 * maps afterwards, so anything not yet mapped comes back Empty or false. Row, column and summary
 * conversions and parsed formula tokens are cached in lazily created dictionaries.
 */
using Infragistics.Documents.Excel;
using Infragistics.Shared;
using Infragistics.Win.CalcEngine;
using System;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinGrid.ExcelExport.FormulaExporting
{
	class MappingManager
	{
		#region Constants

		public const string HIDDEN_WORKSHEET_BASE_NAME = "Calc_Helper";

		#endregion Constants

		#region Instance Fields

		private UltraGridLayout exportLayout;
		private Dictionary<SummaryInfo, WorksheetCellInfo> summaryMappings;
		private List<CellInfo> formulaTargetCells;
		private List<SummaryInfo> formulaTargetSummaryCells;
        private CellMappingsManager cellMappingsManager;
		private Dictionary<IUltraCalcFormula, IUltraCalcFormulaToken[]> formulaTokens;
		/// <summary>
		/// Filled together with exportRowToRealRows by both GetExportRow and GetRealGridRow, so a
		/// conversion in either direction caches both directions.
		/// </summary>
		private Dictionary<UltraGridRow, UltraGridRow> realRowsToExportRows;
		private Dictionary<UltraGridRow, UltraGridRow> exportRowToRealRows;
		private Dictionary<UltraGridColumn, UltraGridColumn> exportColumnsToRealColumns;
		private Dictionary<SummaryValue, SummaryValue> exportSummaryValueToRealSummaryValue;

		/// <summary>
		/// Shared by every instance and by WorksheetCellRangeInfo through the static
		/// WorksheetCellComparer property.
		/// </summary>
		private static WorksheetCellComparer worksheetCellComparer;

		private Workbook workbook;
		private HiddenWorksheetManager hiddenWorksheetManager;
		/// <summary>
		/// Rows of the export layout for which at least one cell was mapped; WasRowExported reads
		/// it.
		/// </summary>
		private Dictionary<UltraGridRow, bool> exportedRows;

		/// <summary>
		/// Determines if a formula cannot be written.  This will be changed as different formula writing stratefgies
		/// are used for the exceptional cases.
		/// </summary>
		private Dictionary<IFormulaTargetInfo, bool> cancelledFormulas;

		/// <summary>
		/// One workbook named reference per constant, created on first request by
		/// GetNamedReference.
		/// </summary>
		private Dictionary<NamedReferenceConstant, NamedReference> namedReferences;
		/// <summary>
		/// Keyed by the real grid's summary value, filled alongside summaryMappings, which is keyed
		/// by the export summary target.
		/// </summary>
		private Dictionary<SummaryValue, WorksheetCellInfo> summaryValueMappings;

		#endregion Instance Fields

		#region Constructor
		/// <summary>
		/// Only the layout and workbook are set here; every map and helper is created by its
		/// property on first use.
		/// </summary>
		public MappingManager( UltraGridLayout exportLayout, Workbook workbook )
		{
			this.exportLayout = exportLayout;
			this.workbook = workbook;
		}

		#endregion Constructor

		#region Properties

		/// <summary>
		/// Only true values are ever stored, by SetIsFormulaCancelled.
		/// </summary>
		private Dictionary<IFormulaTargetInfo, bool> CancelledFormulas
		{
			get
			{
				if ( this.cancelledFormulas == null )
				{
					this.cancelledFormulas = new Dictionary<IFormulaTargetInfo, bool>();
				}

				return this.cancelledFormulas;
			}
		}

		private CellMappingsManager CellMappingsManager
		{
			get
			{
				if ( this.cellMappingsManager == null )
				{
					this.cellMappingsManager = new CellMappingsManager();
				}

				return this.cellMappingsManager;
			}
		}

		private Dictionary<UltraGridRow, bool> ExportedRows
		{
			get
			{
				if ( this.exportedRows == null )
				{
					this.exportedRows = new Dictionary<UltraGridRow, bool>();
				}
				return this.exportedRows;
			}
		}

		private Dictionary<UltraGridRow, UltraGridRow> ExportRowToRealRows
		{
			get
			{
				if ( this.exportRowToRealRows == null )
				{
					this.exportRowToRealRows = new Dictionary<UltraGridRow, UltraGridRow>();
				}

				return this.exportRowToRealRows;
			}
		}

		private Dictionary<UltraGridColumn,UltraGridColumn> ExportColumnsToRealColumns
		{
			get
			{
				if ( this.exportColumnsToRealColumns == null )
				{
					this.exportColumnsToRealColumns = new Dictionary<UltraGridColumn, UltraGridColumn>();
				}

				return this.exportColumnsToRealColumns;
			}
		}

		private Dictionary<SummaryValue,SummaryValue> ExportSummaryValueToRealSummaryValue
		{
			get
			{
				if ( this.exportSummaryValueToRealSummaryValue == null )
				{
					this.exportSummaryValueToRealSummaryValue = new Dictionary<SummaryValue, SummaryValue>();
				}

				return this.exportSummaryValueToRealSummaryValue;
			}
		}

		internal List<CellInfo> FormulaTargetCells
		{
			get
			{
				if ( this.formulaTargetCells == null )
				{
					this.formulaTargetCells = new List<CellInfo>();
				}

				return this.formulaTargetCells;
			}
		}

		private List<SummaryInfo> FormulaTargetSummaryCells
		{
			get
			{
				if ( this.formulaTargetSummaryCells == null )
				{
					this.formulaTargetSummaryCells = new List<SummaryInfo>();
				}

				return this.formulaTargetSummaryCells;
			}
		}

		private Dictionary<IUltraCalcFormula, IUltraCalcFormulaToken[]> FormulaTokens
		{
			get
			{
				if ( this.formulaTokens == null )
				{
					this.formulaTokens = new Dictionary<IUltraCalcFormula, IUltraCalcFormulaToken[]>();
				}

				return this.formulaTokens;
			}
		}

		/// <summary>
		/// Reads the field rather than the property, so checking does not create the list.
		/// </summary>
		public bool HasFormulaTargetCells
		{
			get
			{
				return this.formulaTargetCells != null && this.formulaTargetCells.Count > 0;
			}
		}

		public bool HasFormulaTargetSummaryCells
		{
			get
			{
				return this.formulaTargetSummaryCells != null && this.formulaTargetSummaryCells.Count > 0;
			}
		}

		private HiddenWorksheetManager HiddenWorksheetManager
		{
			get
			{
				if ( this.hiddenWorksheetManager == null )
				{
					// The hidden worksheet manager is given this manager and the workbook, and is
					// created only when a hidden column or a non-contiguous range first needs it.
					this.hiddenWorksheetManager = new HiddenWorksheetManager( this, this.workbook );
				}

				return this.hiddenWorksheetManager;
			}
		}

		private Dictionary<NamedReferenceConstant, NamedReference> NamedReferences
		{
			get
			{
				if ( this.namedReferences == null )
				{
					this.namedReferences = new Dictionary<NamedReferenceConstant, NamedReference>();
				}

				return this.namedReferences;
			}
		}

		private Dictionary<UltraGridRow, UltraGridRow> RealRowsToExportRows
		{
			get
			{
				if ( this.realRowsToExportRows == null )
				{
					this.realRowsToExportRows = new Dictionary<UltraGridRow, UltraGridRow>();
				}
				return this.realRowsToExportRows;
			}
		}

		private Dictionary<SummaryInfo, WorksheetCellInfo> SummaryMappings
		{
			get
			{
				if ( this.summaryMappings == null )
				{
					this.summaryMappings = new Dictionary<SummaryInfo, WorksheetCellInfo>();
				}

				return this.summaryMappings;
			}
		}

		private Dictionary<SummaryValue, WorksheetCellInfo> SummaryValueMappings
		{
			get
			{
				if ( this.summaryValueMappings == null )
				{
					this.summaryValueMappings = new Dictionary<SummaryValue, WorksheetCellInfo>();
				}

				return this.summaryValueMappings;
			}
		}

		internal static WorksheetCellComparer WorksheetCellComparer
		{
			get
			{
				if ( worksheetCellComparer == null )
					worksheetCellComparer = new WorksheetCellComparer();

				return worksheetCellComparer;
			}
		}

		#endregion Properties

		#region Methods
		#region Static Methods

		/// <summary>
		/// The GetGrid overloads walk from cell to column to layout to the layout's Grid; the last
		/// step returns null when that control is not an UltraGrid.
		/// </summary>
		public static UltraGrid GetGrid( UltraGridCell cell )
		{
			if ( cell == null )
				return null;

			return GetGrid( cell.Column );
		}

		public static UltraGrid GetGrid( UltraGridColumn column )
		{
			if ( column == null )
				return null;

			return GetGrid( column.Layout );
		}

		public static UltraGrid GetGrid( UltraGridRow row )
		{
			if ( row == null )
				return null;

			return GetGrid( row.Band );
		}

		private UltraGrid GetGrid( SummaryValue exportSummaryValue )
		{
			return this.GetGrid( exportSummaryValue.ParentRows );
		}

		private UltraGrid GetGrid( RowsCollection rowsCollection )
		{
			return GetGrid( rowsCollection.Band );
		}

		public static UltraGrid GetGrid( UltraGridBand band )
		{
			return GetGrid( band.Layout );
		}

		public static UltraGrid GetGrid( UltraGridLayout ultraGridLayout )
		{
			if ( ultraGridLayout == null )
				return null;

			return GetGrid( ultraGridLayout.Grid );
		}

		public static UltraGrid GetGrid( UltraGridBase ultraGridBase )
		{
			return ultraGridBase as UltraGrid;
		}

		/// <summary>
		/// Converts the export settings and parent rows to their real counterparts, then scans the
		/// real rows' summary values for the one with those settings; returns null when none
		/// matches.
		/// </summary>
		private static SummaryValue GetSummaryValueFromExportSummaryValue( SummaryValue exportSummaryValue )
		{
			SummarySettings exportSummarySettings = exportSummaryValue.SummarySettings;
			// The export settings' band layout grid is cast to UltraGrid to convert print objects
			// back to real ones.
			UltraGrid realGrid = (UltraGrid)exportSummarySettings.Band.Layout.Grid;
			SummarySettings realSummarySettings = realGrid.GetSummarySettingsFromPrintSummarySettings( exportSummarySettings );

			RowsCollection realParentRows = realGrid.GetRowsFromPrintRows( exportSummaryValue.ParentRows, true );
			SummaryValue realSummaryValue = null;

			foreach ( SummaryValue summaryValue in realParentRows.SummaryValues )
			{
				if ( summaryValue.SummarySettings == realSummarySettings )
				{
					realSummaryValue = summaryValue;
					break;
				}
			}

			return realSummaryValue;
		}

		#endregion Static Methods

		public void ClearFormulaTargetCells()
		{
			this.FormulaTargetCells.Clear();
		}

		public void ClearFormulaTargetSummaryCells()
		{
			this.FormulaTargetSummaryCells.Clear();
		}

		public UltraGridCell GetExportCell( UltraGridCell realGridCell )
		{
			// get the exported row corresponding to the real cell's row
			UltraGridRow exportParentRow = this.GetExportRow( realGridCell.Row );

			// Looks up the export cell by column key, so the export band must carry a column with
			// the same key as the real column.
			return exportParentRow.Cells[ realGridCell.Column.Key ];
		}

		/// <summary>
		/// Returns the cached export row, or asks the real grid for the matching print row in the
		/// export layout and records the pair both ways; returns null when the row's grid is not an
		/// UltraGrid.
		/// </summary>
		public UltraGridRow GetExportRow( UltraGridRow realGridRow )
		{
			UltraGridRow exportRow;
			if ( this.RealRowsToExportRows.TryGetValue( realGridRow, out exportRow ) )
				return exportRow;
			
			UltraGrid grid = GetGrid( realGridRow );

			if ( grid == null )
				return null;

			exportRow = grid.GetPrintRowFromRow( realGridRow, this.exportLayout, true );

			this.ExportRowToRealRows[ exportRow ] = realGridRow;
			this.RealRowsToExportRows[ realGridRow ] = exportRow;

			return exportRow;
		}

		/// <summary>
		/// A target never passed to SetIsFormulaCancelled counts as not cancelled, because
		/// TryGetValue leaves the value false.
		/// </summary>
		public bool GetIsFormulaCancelled( IFormulaTargetInfo formulaTargetInfo )
		{
			bool isCancelled = false;
			this.CancelledFormulas.TryGetValue( formulaTargetInfo, out isCancelled );
			return isCancelled;
		}

		/// <summary>
		/// ToArray returns a new array, so the list can be cleared while callers walk the result.
		/// </summary>
		public CellInfo[] GetFormulaTargetCells()
		{
			return this.FormulaTargetCells.ToArray();
		}

		public SummaryInfo[] GetFormulaTargetSummaryCells()
		{
			return this.FormulaTargetSummaryCells.ToArray();
		}

		/// <summary>
		/// Each formula object is tokenized once; later calls with the same object return the same
		/// cached array.
		/// </summary>
		public IUltraCalcFormulaToken[] GetFormulaTokens( IUltraCalcFormula ultraCalcFormula )
		{
			IUltraCalcFormulaToken[] tokens;
			if ( this.FormulaTokens.TryGetValue( ultraCalcFormula, out tokens ) )
				return tokens;

			tokens = ultraCalcFormula.GetTokens();

			this.FormulaTokens[ ultraCalcFormula ] = tokens;

			return tokens;
		}

		/// <summary>
		/// Adds one workbook named reference per constant, whose formula is the constant's integer
		/// value: a constant with value 3 gets the formula =3.
		/// </summary>
		public NamedReference GetNamedReference( NamedReferenceConstant namedReferenceConstant )
		{
			NamedReference namedReference;
			if ( this.NamedReferences.TryGetValue( namedReferenceConstant, out namedReference ) )
			{
				return namedReference;
			}

			string namedReferenceName = namedReferenceConstant.ToString();

			// check see if the Workbook has a named reference by this name
			int i = 0;
			// While the name is taken, tries the constant name followed by a space and a counter
			// starting at 0, so the second try is "Name 0", then "Name 1".
			while ( this.workbook.NamedReferences.Find( namedReferenceName ) != null )
			{
				// there was a existing named reference with the given name in the workbook
				// try a different name by appending a number suffix
				namedReferenceName = string.Format( "{0} {1}", namedReferenceConstant.ToString(), i.ToString() );
				i++;
			}

			int val = ( int )namedReferenceConstant;
			string formula = string.Format( "={0}", val.ToString() );

			namedReference = this.workbook.NamedReferences.Add( namedReferenceName, formula );

			// Cached, so a second request for the same constant returns this reference instead of
			// adding another.
			this.NamedReferences[ namedReferenceConstant ] = namedReference;

			return namedReference;
		}

		/// <summary>
		/// Resolves the row through the cached GetRealGridRow, but converts the column directly
		/// through the real grid on each call.
		/// </summary>
		public UltraGridCell GetRealGridCell( UltraGridCell exportGridCell )
		{
			UltraGridRow realGridRow = this.GetRealGridRow( exportGridCell.Row );

			UltraGridColumn realGridColumn = ( (UltraGrid)realGridRow.Band.Layout.Grid ).GetColumnFromPrintColumn( exportGridCell.Column );

			return realGridRow.Cells[ realGridColumn ];
		}

		/// <summary>
		/// Caches per export column; when the grid is not an UltraGrid it returns null without
		/// caching, so a later call tries again.
		/// </summary>
		public UltraGridColumn GetRealGridColumn( UltraGridColumn exportLayoutColumn )
		{
			UltraGridColumn realGridColumn;
			if ( this.ExportColumnsToRealColumns.TryGetValue( exportLayoutColumn, out realGridColumn ) )
				return realGridColumn;

			UltraGrid grid = GetGrid( exportLayoutColumn );
			if ( grid == null )
				return null;

			realGridColumn = grid.GetColumnFromPrintColumn( exportLayoutColumn );
			this.ExportColumnsToRealColumns[ exportLayoutColumn ] = realGridColumn;

			return realGridColumn;
		}

		/// <summary>
		/// Mirror of GetExportRow: a cache miss asks the grid for the real row and records the pair
		/// in both dictionaries.
		/// </summary>
		public UltraGridRow GetRealGridRow( UltraGridRow exportGridRow )
		{
			UltraGridRow realGridRow;

			if ( this.ExportRowToRealRows.TryGetValue( exportGridRow, out realGridRow ) )
				return realGridRow;

			UltraGrid grid = GetGrid( exportGridRow );
			if ( grid == null )
				return null;

			realGridRow = grid.GetRowFromPrintRow( exportGridRow );
			this.ExportRowToRealRows[ exportGridRow ] = realGridRow;
			this.RealRowsToExportRows[ realGridRow ] = exportGridRow;

			return realGridRow;
		}

		/// <summary>
		/// Matches by position: the export value at index 2 of its parent rows' SummaryValues maps
		/// to the value at index 2 of the real rows' SummaryValues. Both collections must therefore
		/// list their summaries in the same order.
		/// </summary>
		public SummaryValue GetRealGridSummaryValue( SummaryValue exportSummaryValue )
		{
			SummaryValue realSummaryValue;
			if ( this.ExportSummaryValueToRealSummaryValue.TryGetValue( exportSummaryValue, out realSummaryValue ) )
				return realSummaryValue;

			UltraGrid grid = this.GetGrid( exportSummaryValue );
			if ( grid == null )
				return null;

			RowsCollection exportRowsCollection = exportSummaryValue.ParentRows;
			RowsCollection realRowsCollection = grid.GetRowsFromPrintRows( exportRowsCollection, true );
			int exportSummaryValueIndex = exportRowsCollection.SummaryValues.IndexOf( exportSummaryValue );
			realSummaryValue = realRowsCollection.SummaryValues[ exportSummaryValueIndex ];
			this.ExportSummaryValueToRealSummaryValue[ exportSummaryValue ] = realSummaryValue;

			return realSummaryValue;
		}

		/// <summary>
		/// Mappings are recorded against export-layout cells, so a real-grid cell is converted
		/// first.
		/// </summary>
		public WorksheetCellInfo GetWorksheetCellInfo( UltraGridCell cell )
		{
			if ( !cell.Band.Layout.IsExportLayout )
			{
				// if we are dealing with a real cell, need to switch it to an export cell so we can
				// get the worksheet info
				cell = this.GetExportCell( cell );
			}

			return this.GetWorksheetCellInfo( cell.Column, cell.Row );
		}

		public WorksheetCellInfo GetWorksheetCellInfo( UltraGridColumn gridColumn, UltraGridRow gridRow )
		{
			return this.GetWorksheetCellInfo( new CellInfo( gridColumn, gridRow ) );
		}

		/// <summary>
		/// Checks in order: the mapped position; then, for a hidden column, a position supplied by
		/// the hidden worksheet manager; otherwise WorksheetCellInfo.Empty.
		/// </summary>
		public WorksheetCellInfo GetWorksheetCellInfo( CellInfo cellInfo )
		{
			WorksheetCellInfo workSheetCellInfo;
			
			if ( this.CellMappingsManager.TryGetWorksheetCellInfo( cellInfo, out workSheetCellInfo ) )
				return workSheetCellInfo;

			// if the cell is hidden, it won't have been written to the worksheet during the export
			// process so do it now
			if ( cellInfo.GridColumn.Hidden )
			{
				workSheetCellInfo = this.HiddenWorksheetManager.GetHiddenWorksheetCellInfo( cellInfo );
			}
			else
			{
				workSheetCellInfo = WorksheetCellInfo.Empty;
			}

			return workSheetCellInfo;
		}

		/// <summary>
		/// Returns null for a non-enumerable reference. Otherwise keeps only child references that
		/// are cells of this export layout or of the grid's display layout and whose rows were
		/// exported, then resolves them as a range.
		/// </summary>
		public WorksheetCellRangeInfo GetWorksheetCells( IUltraCalcReference reference )
		{
			if ( !reference.IsEnumerable )
				return null;

			List<UltraGridCell> exportGridCells = new List<UltraGridCell>();
			foreach ( IUltraCalcReference childRef in reference.References )
			{
				UltraGridCell realGridCell = childRef.Context as UltraGridCell;
				if ( realGridCell != null )
				{
					// Cells from any other layout, and cells in rows never written, are dropped
					// from the range.
					if ( realGridCell.Band.Layout == this.exportLayout || realGridCell.Band.Layout == this.exportLayout.Grid.DisplayLayout )
					{
						if ( this.WasRowExported( realGridCell.Row ) )
						{
							exportGridCells.Add( realGridCell );
						}
					}
				}
			}

			return this.GetWorksheetCells( exportGridCells );
		}

		/// <summary>
		/// Cells form a plain range only when all of them share one column and their worksheet rows
		/// run without gaps after sorting. For example, rows 4, 6, 5 sort to 4, 5, 6 and stay
		/// contiguous. Rows 4 and 6 do not, and neither do cells from two columns. Such cells go to
		/// the hidden worksheet manager with the first cell's column.
		/// </summary>
		public WorksheetCellRangeInfo GetWorksheetCells( List<UltraGridCell> cells )
		{
			bool isContiguous = true;
			UltraGridColumn commonColumn = null;
			List<WorksheetCellInfo> workSheetCellInfos = new List<WorksheetCellInfo>();
			foreach ( UltraGridCell cell in cells )
			{
                WorksheetCellInfo workSheetCellInfo = this.GetWorksheetCellInfo( cell );
				workSheetCellInfos.Add( workSheetCellInfo );

				// After a second column appears, the check stops and commonColumn keeps the first
				// cell's column.
				if ( isContiguous )
				{
					if ( commonColumn == null )
						commonColumn = cell.Column;
					else if ( commonColumn != cell.Column )
						isContiguous = false;
				}
			}

			// we must have contiguous cells to build a worksheet region
			// rows must have ascending row  indexes
			if ( isContiguous && workSheetCellInfos.Count > 0 )
			{
				// Sorts by row index only, so neighbouring entries can be compared pairwise.
				workSheetCellInfos.Sort( WorksheetCellComparer );
				int newRowIndex = workSheetCellInfos[ 0 ].RowIndex;

				for ( int i = 1; i < workSheetCellInfos.Count; i++ )
				{
					WorksheetCellInfo workSheetCellInfo = workSheetCellInfos[ i ];

					// Any gap or repeated row index ends the check: rows 4 then 4, or 4 then 6,
					// both fail.
					if ( workSheetCellInfo.RowIndex != newRowIndex + 1 )
					{
						isContiguous = false;
						break;
					}

					newRowIndex = workSheetCellInfo.RowIndex;
				}
			}

			WorksheetCellRangeInfo worksheetCellRangeInfo;

			// An empty list never fails the checks and yields an empty range with no worksheet.
			if ( isContiguous )
			{
				worksheetCellRangeInfo = new WorksheetCellRangeInfo( cells.Count );
				foreach ( WorksheetCellInfo workSheetCellInfo in workSheetCellInfos )
				{
					worksheetCellRangeInfo.AddWorksheetCellInfo( workSheetCellInfo );
				}
			}
			else
			{
				// non contiguous named references are currently not allowed in the Excel engine
				// use a worksheet region stored off to the side so that the references are contiguous
				// the calling code will need to update any references to use the worksheet region
				worksheetCellRangeInfo = this.HiddenWorksheetManager.GetHiddenWorksheetCells( commonColumn, workSheetCellInfos );
			}

			return worksheetCellRangeInfo;
		}

		/// <summary>
		/// Summaries have no hidden-column fallback; an unmapped summary target gives Empty.
		/// </summary>
		internal WorksheetCellInfo GetWorksheetCellInfo( SummaryInfo summaryInfo )
		{
            WorksheetCellInfo workSheetCellInfo;
            if (!this.SummaryMappings.TryGetValue(summaryInfo, out workSheetCellInfo))
                return WorksheetCellInfo.Empty;

			return workSheetCellInfo;
		}

		internal WorksheetCellInfo GetWorksheetCellInfo( SummaryValue summaryValue )
		{
            WorksheetCellInfo workSheetCellInfo;
            if (!this.SummaryValueMappings.TryGetValue(summaryValue, out workSheetCellInfo))
                return WorksheetCellInfo.Empty;

			return workSheetCellInfo;
		}

		/// <summary>
		/// Called during export for each written cell; mapping the same cell again overwrites its
		/// position.
		/// </summary>
		public void MapWorksheetCell( UltraGridColumn gridColumn, UltraGridRow gridRow, WorksheetCellInfo workSheetCellInfo )
		{
			bool isRealGrid = gridColumn.Band.Layout.IsExportLayout;
            
			CellInfo cellInfo = new CellInfo( gridColumn, gridRow );

			this.CellMappingsManager.MapWorksheetCell( cellInfo, workSheetCellInfo );

			// Only columns with a non-empty formula make their cells formula targets.
			if ( gridColumn.Formula != null && gridColumn.Formula.Length > 0 )
			{
				this.FormulaTargetCells.Add( cellInfo );
			}

			// record that the row of the exported grid was processed
			this.ExportedRows[ gridRow ] = true;
		}

		/// <summary>
		/// Stores the position under the export summary target. When a real summary value is found,
		/// the position is also stored under that value, so either form can be looked up.
		/// </summary>
		public void MapWorksheetCell( SummaryInfo summaryInfo, WorksheetCellInfo worksheetCellInfo )
		{
			bool isRealGrid = summaryInfo.SummaryValue.SummarySettings.Band.Layout.IsExportLayout;
			this.SummaryMappings[ summaryInfo ] = worksheetCellInfo;

			// Store a mapping between the real summary value and the worksheet cell as well for convenience
			// so we can do fast lookup.
			// 
			SummaryValue realSummaryValue = GetSummaryValueFromExportSummaryValue( summaryInfo.SummaryValue );
			// A summary with no real counterpart is reachable only through its SummaryInfo.
			if ( null != realSummaryValue )
			{
				this.SummaryValueMappings[ realSummaryValue ] = worksheetCellInfo;
			}

			SummarySettings exportSummarySettings = summaryInfo.SummaryValue.SummarySettings;
			if ( exportSummarySettings.Formula != null && exportSummarySettings.Formula.Length > 0 )
			{
				this.FormulaTargetSummaryCells.Add( summaryInfo );
			}
		}

		/// <summary>
		/// Marking is one-way; nothing in this class clears an entry.
		/// </summary>
		public void SetIsFormulaCancelled( IFormulaTargetInfo formulaTargetInfo )
		{
			this.CancelledFormulas[ formulaTargetInfo ] = true;
		}

		/// <summary>
		/// ExportedRows is keyed by export rows, so a real-grid row is converted first. A row never
		/// mapped, or one with no export counterpart, gives false.
		/// </summary>
		public bool WasRowExported( UltraGridRow row )
		{
			if ( !row.Band.Layout.IsExportLayout )
			{
				row = this.GetExportRow( row );
			}

			bool result;
			return this.ExportedRows.TryGetValue( row, out result ) && result;
		}

		#endregion Methods
	}
}
