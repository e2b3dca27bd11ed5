/*
 * Links an UltraSpreadsheet control to the app-styling role system under a fixed role name, and
 * when the style changes it clears the control's cached property values, font metrics and child
 * elements so the next paint uses the new style.
 */
using Infragistics.Win.AppStyling;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinSpreadsheet
{
	public class UltraSpreadsheetRole : ComponentRole
	{
		internal const string ULTRASPREADSHEET_ROLE_NAME = "UltraSpreadsheet";

		UltraSpreadsheet spreadsheet;

		string[] cachedRoleNames;

		public UltraSpreadsheetRole(UltraSpreadsheet spreadsheet)
			: base(spreadsheet, ULTRASPREADSHEET_ROLE_NAME)
		{
			this.spreadsheet = spreadsheet;
			this.PropertiesCacheCount = 83;
		}

		#region Properties

		public UltraSpreadsheet Spreadsheet
		{
			get { return this.spreadsheet; }
		}

		#endregion //Properties

		#region Base Class Overrides

		#region GetRoleNames

		protected override string[] GetRoleNames()
		{

			// The sorted role names are fetched once per role object and then reused on every
			// later call.
			if (this.cachedRoleNames == null)
			{
				this.cachedRoleNames = StyleUtils.GetSortedRoleNamesForCaching();
			}

			return this.cachedRoleNames;
		}

		#endregion //GetRoleNames

		#region OnStyleChanged

		protected override void OnStyleChanged()
		{
			StyleUtils.DirtyCachedPropertyVals(this.spreadsheet);
			this.spreadsheet.DirtyFontMetrics();
			// The cached values and font metrics are cleared first, so the child elements rebuilt
			// here are measured with the new style.
			this.spreadsheet.SafeDirtyChildElements(true);
		}

		#endregion //OnStyleChanged

		#region SynchronizingObject

		protected override System.ComponentModel.ISynchronizeInvoke SynchronizingObject
		{
			// The spreadsheet control itself serves as the synchronizing object for this role.
			get { return this.spreadsheet; }
		}

		#endregion //SynchronizingObject

		#endregion //Base Class Overrides
	}
}
