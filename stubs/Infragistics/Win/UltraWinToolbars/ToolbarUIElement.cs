// Stand-in for the vendor control library (not its code): the element of a docked toolbar (the stand-in's dock areas create none).
namespace Infragistics.Win.UltraWinToolbars
{
	public class ToolbarUIElement : UIElement
	{
		public ToolbarUIElement(UIElement parent, UltraToolbar toolbar) : base(parent)
		{
			this.PrimaryContext = toolbar;
		}
	}
}
