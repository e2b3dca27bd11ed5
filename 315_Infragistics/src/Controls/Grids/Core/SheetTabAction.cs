namespace Infragistics.Controls.Grids.Core
{
    /// <summary>
    /// Actions on the sheet tab strip. The Scroll actions move the view without changing the active
    /// tab.
    /// </summary>
    internal enum SheetTabAction
    {
        AddNewSheet,
        InsertNewSheets,
        ScrollFirst,
        ScrollLast,
        ScrollPrevious,
        ScrollNext,
        /// <summary>
        /// Activates the nearest tab that is outside the visible tab area.
        /// </summary>
        ActivatePreviousOutOfView,
        ActivateNextOutOfView,

        // Changes the active tab
        ActivateNext,
        ActivatePrevious,

        // Add the tab into the selections and activates the previous or next tab
        ActivateAndSelectNext,
        ActivateAndSelectPrevious,

        // Change the combination of selected/non-selected tabs (the active tab doesn't change)
        SelectAllSheets,
        UnselectSheets,

        // Delete the selected tabs
        DeleteWorksheets,
    }
}
