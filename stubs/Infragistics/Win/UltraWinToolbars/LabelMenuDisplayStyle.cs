// Stand-in for the vendor control library (not its code): how label tools show in a menu.
namespace Infragistics.Win.UltraWinToolbars
{
	public enum LabelMenuDisplayStyle
	{
		Default,
		Normal,
		Header,
		Headers,
	}
}
