namespace Infragistics.Controls.Grids.Core
{
	/// <summary>
	/// Indicates whether the spreadsheet is currently in Edit mode, and how the arrow keys behave while the spreadsheet is in Edit mode.
	/// </summary>
    [Infragistics.Portable.Runtime.WFWidget]
    [Infragistics.Portable.Runtime.WpfWidget]
    internal enum SpreadsheetCellEditMode
    {
		/// <summary>
		/// The spreadsheet is not in Edit mode.  Cell editors (if any) are closed.
		/// </summary>
		NotInEditMode,

		/// <summary>
		/// The spreadsheet is in Edit mode.  A cell editor (if any) is open.
		/// The arrow keys commit the cell value and then move the selection to the next cell in the arrow direction.
		/// </summary>
		ArrowKeysNavigateBetweenCells,

		/// <summary>
		/// The spreadsheet is in Edit mode.  A cell editor (if any) is open.
		/// The arrow keys perform a navigation within the cell editor.
		/// </summary>
		ArrowKeysNavigateInCell
    }
}
