// Stand-in for the vendor control library (not its code): the design-time page number of a note-page tab control.
namespace Infragistics.Win.UltraWinTabControl
{
	public class TabPageNumberUIElement : UIElement
	{
		public TabPageNumberUIElement(UIElement parent, UltraTabControlBase tabControl) : base(parent)
		{
		}
	}
}
