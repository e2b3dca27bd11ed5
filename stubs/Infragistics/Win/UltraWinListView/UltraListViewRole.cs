// Stand-in for the vendor control library (not its code): the list view's application style role (plain: no style is loaded, so it gives nothing).
using Infragistics.Win.AppStyling;

namespace Infragistics.Win.UltraWinListView
{
	internal class UltraListViewRole
	{
		public object GetPropertyValue(UltraListViewApplicationStylingCustomProperty property, object defaultValue)
		{
			return null;
		}

		public ResolutionOrderInfo GetResolutionOrderInfo()
		{
			return new ResolutionOrderInfo();
		}

		public UIRole GetRole(int roleIndex)
		{
			return null;
		}
	}
}
