// Stand-in for the vendor control library (not its code): the states a style role can have settings for.
namespace Infragistics.Win.AppStyling
{
	public enum RoleState
	{
		Normal,
		HotTracked,
		Pressed,
		Selected,
		Active,
		Disabled,
		Focused,
	}
}
