/*
 * Connects the shared worksheet-tab rename logic to the WinForms control's tab edit elements. Each
 * override looks up the tab's embeddable edit element through GetTabItemEditElement. A tab is
 * editable only when that element exists, and entering edit mode starts the element's editor.
 * Exiting ends whatever editor the control currently has active, and the edit text comes from that
 * element's editor while it is editing.
 */
using Infragistics.Controls.Grids.Core;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinSpreadsheet
{
	internal class WfSpreadsheetTabEditManager : SpreadsheetTabEditManager
	{
		#region Private Members
		private UltraSpreadsheet _control;
		#endregion //Private Members

		#region Constructor

		internal WfSpreadsheetTabEditManager( UltraSpreadsheet control)
			: base( control.Implementation)
		{
			this._control = control;
		}
		#endregion //Constructor

		#region Properties

		#region IsEditingSupported

		internal override bool IsEditingSupported
		{
			get 
			{ 
				return true; 
			
			}
		}
		#endregion //IsEditingSupported
		#endregion //Properties

		#region Base Class Overrides

		#region CanEditTab
		protected override bool CanEditTab( SpreadsheetTabInfo tab )
		{
			EmbeddableUIElementBase elem = this._control.GetTabItemEditElement( tab );

			// A tab with no edit element cannot be renamed.
			return elem != null;
		}

		#endregion //CanEditTab

		#region GetCurrentEditText
		protected override string GetCurrentEditText()
		{
			SpreadsheetTabInfo tabInfo = this.TabInEdit;

			EmbeddableUIElementBase tabEditElem = this._control.GetTabItemEditElement( tabInfo );

			// With no element, or one not in edit mode, the worksheet's current name is reported.
			if ( tabEditElem == null || !tabEditElem.IsInEditMode )
				return tabInfo.Worksheet.Name;

			return tabEditElem.Editor.CurrentEditText;
		}
		#endregion //GetCurrentEditText

		#region OnEnteredEditMode
		protected override void OnEnteredEditMode( SpreadsheetTabInfo tab, string initialText, int maxLength )
		{
			EmbeddableUIElementBase elem = this._control.GetTabItemEditElement( tab );

			// The initial text and maximum length passed in are not forwarded; the element's
			// editor starts from its own value.
			this._control.EnterEditModeOnEditor( elem, true );
		}
		#endregion //OnEnteredEditMode

		#region OnExitedEditMode
		protected override void OnExitedEditMode( SpreadsheetTabInfo tab, bool skipChangeFocus )
		{
			this._control.GetTabItemEditElement( tab );

			// Ends the control's current editor, whichever element it belongs to.
			this._control.ExitEditModeOnCurrentEditorIfNeeded( true, false );
		}
		#endregion //OnExitedEditMode

		#region SelectAllText
		protected override void SelectAllText()
		{
			SpreadsheetTabInfo tabInfo = this.TabInEdit;

			EmbeddableUIElementBase tabEditElem = this._control.GetTabItemEditElement( tabInfo );

			// The editor gets focus first, then its whole text is selected.
			tabEditElem.Editor.Focus();

			tabEditElem.Editor.SelectAll();
		}
		#endregion //SelectAllText

		#region ShouldSkipExitEditPrompts
		protected override bool ShouldSkipExitEditPrompts( SpreadsheetTabInfo tab )
		{
			// Exit prompts are never skipped for any tab.
			return false;
		}
		#endregion //ShouldSkipExitEditPrompts

		#endregion //Base Class Overrides
	}
}
