// Stand-in for the vendor control library (not its code): the settings of an application menu's footer toolbar.
namespace Infragistics.Win.UltraWinToolbars
{
	public class ApplicationMenuFooterToolbarSettings
	{
		public ToolDisplayStyle ToolDisplayStyle { get; set; }
	}
}
