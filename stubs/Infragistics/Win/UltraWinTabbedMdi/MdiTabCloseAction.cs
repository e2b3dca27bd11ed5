// Stand-in for the vendor control library (not its code): what closing a tab does to its form.
namespace Infragistics.Win.UltraWinTabbedMdi
{
	public enum MdiTabCloseAction
	{
		Default,
		Close,
		Hide,
		None
	}
}
