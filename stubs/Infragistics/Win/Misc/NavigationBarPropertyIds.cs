// Stand-in for the vendor control library (not its code): ids of the navigation bar's properties in change notices.
namespace Infragistics.Win.Misc
{
	public enum NavigationBarPropertyIds
	{
		Undefined,
		Appearance,
		DropDownButtonAppearance,
		DropDownButtonHotTrackAppearance,
		DropDownButtonPressedAppearance,
		DropDownButtonToolTipText,
		DropDownButtonVisible,
		DropDownListAppearance,
		MaximumDropDownItems,
		MaximumItems
	}
}
