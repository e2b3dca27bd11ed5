// Stand-in for the vendor control library (not its code): the list view's application style role ids.
namespace Infragistics.Win.UltraWinListView
{
	internal static class UltraListViewRoleInfo
	{
		public static int ToInteger(UltraListViewApplicationStylingRole role)
		{
			return (int)role;
		}
	}
}
