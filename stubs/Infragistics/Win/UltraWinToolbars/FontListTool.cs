// Stand-in for the vendor control library (not its code): a tool with a drop-down list of font names.
namespace Infragistics.Win.UltraWinToolbars
{
	public class FontListTool : ToolBase
	{
		public FontListTool(string key) : base(key)
		{
		}
	}
}
