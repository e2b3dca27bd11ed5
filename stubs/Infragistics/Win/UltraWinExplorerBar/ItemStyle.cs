// Stand-in for the vendor control library (not its code): how an explorer bar item looks and behaves.
namespace Infragistics.Win.UltraWinExplorerBar
{
	public enum ItemStyle
	{
		Default,
		Hyperlink,
		RadioButton,
		Label,
		Separator
	}
}
