// Stand-in for the vendor control library (not its code): the separator drawn before a tool that starts a group on a toolbar (the stand-in's dock areas create none).
namespace Infragistics.Win.UltraWinToolbars
{
	public class ToolbarSeparatorUIElement : UIElement
	{
		public ToolbarSeparatorUIElement(UIElement parent) : base(parent)
		{
		}
	}
}
