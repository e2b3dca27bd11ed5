// Stand-in for the vendor control library (not its code): application style helpers (plain: no style sets, nothing cached).
using System.Windows.Forms;
using Infragistics.Win.AppStyling;

namespace Infragistics.Win
{
	internal static class StyleUtils
	{
		public static void DirtyCachedPropertyVals(object owner)
		{
		}

		// The names of the known roles in sorted order (no style sets here, so none).
		public static string[] GetSortedRoleNamesForCaching()
		{
			return new string[0];
		}

		public static UIRole GetMainRole(Control control)
		{
			return null;
		}
	}
}
