// Stand-in for the vendor control library (not its code): the toolbars manager's defaults for its toolbars.
namespace Infragistics.Win.UltraWinToolbars
{
	public class ToolbarSettings
	{
		public DefaultableBoolean AllowCustomize { get; set; }
	}
}
