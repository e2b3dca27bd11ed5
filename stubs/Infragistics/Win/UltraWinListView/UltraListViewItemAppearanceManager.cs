// Stand-in for the vendor control library (not its code): resolves the appearances of the list view's items (plain: only clears the back colour).
using System.Drawing;

namespace Infragistics.Win.UltraWinListView
{
	public class UltraListViewItemAppearanceManager
	{
		internal UltraListViewItemAppearanceManager(UltraListView listView)
		{
		}

		/// <summary>Sets a transparent back colour, so what is behind shows through.</summary>
		internal static void MakeBackColorTransparent(ref AppearanceData appearance, ref AppearancePropFlags requestedProps)
		{
			appearance.BackColor = Color.Transparent;
			requestedProps &= ~AppearancePropFlags.BackColor;
		}

		internal static void RemoveNonApplicablePropertyBits(ItemAppearanceResolutionContext context, ref AppearancePropFlags requestedProps)
		{
		}

		internal void ResolveSubItemAppearance(UltraListViewItem item, UltraListViewSubItemColumn column, ref AppearanceData appearance, ref AppearancePropFlags requestedProps, ItemStates states, ItemAppearanceResolutionContext context)
		{
		}

		internal void ResolveItemAppearanceHelper(UltraListViewItem item, ref AppearanceData appearance, ref AppearancePropFlags requestedProps, ItemStates states, ItemAppearanceResolutionContext context)
		{
		}
	}
}
