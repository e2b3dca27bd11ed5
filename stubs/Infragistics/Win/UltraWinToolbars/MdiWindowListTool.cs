// Stand-in for the vendor control library (not its code): a tool that lists the MDI child windows of the toolbars manager's form.
namespace Infragistics.Win.UltraWinToolbars
{
	public class MdiWindowListTool : ToolBase
	{
		public MdiWindowListTool(string key) : base(key)
		{
		}
	}
}
