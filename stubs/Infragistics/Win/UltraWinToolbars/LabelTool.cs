// Stand-in for the vendor control library (not its code): a tool that shows text.
namespace Infragistics.Win.UltraWinToolbars
{
	public class LabelTool : ToolBase
	{
		public LabelTool(string key) : base(key)
		{
		}
	}
}
