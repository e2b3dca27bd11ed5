// Stand-in for the vendor control library (not its code): a tool with a text box.
namespace Infragistics.Win.UltraWinToolbars
{
	public class TextBoxTool : ToolBase
	{
		public TextBoxTool(string key) : base(key)
		{
		}
	}
}
