// Stand-in for the vendor control library (not its code): the toolbars manager's mini toolbar (settings kept).
namespace Infragistics.Win.UltraWinToolbars
{
	public class MiniToolbar
	{
		public int ToolRowCount { get; set; }
	}
}
