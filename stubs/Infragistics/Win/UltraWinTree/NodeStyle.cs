// Stand-in for the vendor control library (not its code): how tree nodes show check boxes.
namespace Infragistics.Win.UltraWinTree
{
	public enum NodeStyle
	{
		Default,
		CheckBox,
		CheckBoxTriState,
		OptionButton,
		Standard,
		Synchronized,
	}
}
