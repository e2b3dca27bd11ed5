// Stand-in for the vendor control library (not its code): how a drop down button shows its arrow.
namespace Infragistics.Win.Misc
{
	public enum SplitButtonDisplayStyle
	{
		Default,
		DropDownButtonOnly,
		DropDownButtonOnRight,
		SplitButton,
		Normal,
	}
}
