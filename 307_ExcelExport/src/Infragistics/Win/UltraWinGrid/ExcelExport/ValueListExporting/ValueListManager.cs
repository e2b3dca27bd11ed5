/*
 * Turns grid value lists into Excel list validation rules whose allowed values live in a hidden
 * worksheet, one column per value list. Each distinct value list is written once, and its rule is
 * cached and reused. Columns are handed out left to right. When a sheet runs out of columns, a
 * further hidden sheet is added under a fresh unique name.
 */
using Infragistics.Documents.Excel;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinGrid.ExcelExport.ValueListExporting
{
	class ValueListManager
	{
		#region Instance Fields

		public const string HIDDEN_WORKSHEET_BASE_NAME = "ValueList_Helper";

		Workbook workbook;
		Dictionary<IValueList, ListDataValidationRule> listValidationRules;
		Worksheet hiddenWorkSheet;
		/// <summary>
		/// Starts at -1 so the first bump hands out column 0.
		/// </summary>
		int lastUsedColumn = -1;

		#endregion Instance Fields

		#region Constructor

		internal ValueListManager( Workbook workbook )
		{
			this.workbook = workbook;
		}

		#endregion Constructor

		#region Properties

		private Dictionary<IValueList, ListDataValidationRule> ListValidationRules
		{
			get
			{
				if ( this.listValidationRules == null )
				{
					this.listValidationRules = new Dictionary<IValueList, ListDataValidationRule>();
				}
				return this.listValidationRules;
			}
		}

		private Worksheet HiddenWorkSheet
		{
			get
			{
				if ( this.hiddenWorkSheet == null )
				{
					string hiddenWorkSheetName = this.GetHiddenWorkSheetName();
					this.hiddenWorkSheet = this.workbook.Worksheets.Add( hiddenWorkSheetName );
					this.hiddenWorkSheet.DisplayOptions.Visibility = WorksheetVisibility.Hidden;
				}

				return this.hiddenWorkSheet;
			}
		}

		#endregion Properties

		#region Methods

		public ListDataValidationRule GetListDataValidationRule( IValueList valueList )
		{
			// Null or empty lists get no rule, which also guarantees BuildListDataValidationRule
			// writes at least one cell.
			if ( valueList == null || valueList.ItemCount <= 0 )
				return null;

			ListDataValidationRule listDataValidationRule;
			if ( !this.ListValidationRules.TryGetValue( valueList, out listDataValidationRule ) )
			{
				listDataValidationRule = this.BuildListDataValidationRule( valueList );
				this.ListValidationRules[ valueList ] = listDataValidationRule;
			}

			return listDataValidationRule;
		}

		private void BumpLastColumnUsed()
		{
			this.lastUsedColumn++;

			// need to create a new hidden worksheet because the existing one is full
			if ( this.lastUsedColumn >= this.workbook.MaxColumnCount )
			{
				this.lastUsedColumn = 0;
				this.hiddenWorkSheet = null;
			}
		}

		private ListDataValidationRule BuildListDataValidationRule( IValueList valueList )
		{
			this.BumpLastColumnUsed();
			int column = this.lastUsedColumn;

			for ( int i = 0; i < valueList.ItemCount; i++ )
			{
				// Row i holds item i's display text, so a three-item list fills rows 0 to 2 of its
				// column.
				this.HiddenWorkSheet.Rows[ i ].SetCellValue( column, valueList.GetText( i ) );
			}

			ListDataValidationRule listDataValidationRule = new ListDataValidationRule();

			// Reads the field directly; the loop above has already created the sheet through
			// HiddenWorkSheet. The address is absolute and follows the workbook's cell reference
			// mode.
			string valuesAddress = ( new WorksheetRegion( this.hiddenWorkSheet, 0, column, valueList.ItemCount - 1, column ) ).ToString( this.workbook.CellReferenceMode, true );
			string valuesFormula = string.Format( "={0}", valuesAddress );
			listDataValidationRule.SetValuesFormula( valuesFormula, null );
			listDataValidationRule.ShowErrorMessageForInvalidValue = false;

			return listDataValidationRule;
		}

		private string GetHiddenWorkSheetName()
		{
			string hiddenWorkSheetName = HIDDEN_WORKSHEET_BASE_NAME;
			int i = 0;
			// Tries the base name, then the base name with _1, _2 and so on, until no worksheet
			// has that name.
			while ( this.workbook.Worksheets.Exists( hiddenWorkSheetName ) )
			{
				i++;
				hiddenWorkSheetName = string.Format( "{0}_{1}", HIDDEN_WORKSHEET_BASE_NAME, i.ToString() );
			}

			return hiddenWorkSheetName;
		}

		#endregion Methods
	}
}
