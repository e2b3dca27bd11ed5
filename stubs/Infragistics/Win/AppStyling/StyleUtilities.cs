// Stand-in for the vendor control library (not its code): helpers that apply application style roles to controls.
using System.Windows.Forms;

namespace Infragistics.Win.AppStyling
{
	public static class StyleUtilities
	{
		public static void SynchronizeComponentRoleSettingsOnChildren(Control control, bool recursive, string styleSetName, bool useAppStyling)
		{
		}
	}
}
