// Stand-in for the vendor control library (not its code): how label tools show in a menu.
namespace Infragistics.Win.UltraWinToolbars
{
	public enum LabelMenuDisplayStyle
	{
		Default,
		Normal,
		// 270's VB sample sets 2 where its C# twin 351 names Headers.
		Headers,
		Header,
	}
}
