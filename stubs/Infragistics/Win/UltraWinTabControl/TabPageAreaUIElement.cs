// Stand-in for the vendor control library (not its code): the area of a tab control that shows the selected tab's page (a solid border).
namespace Infragistics.Win.UltraWinTabControl
{
	public class TabPageAreaUIElement : UIElement
	{
		public TabPageAreaUIElement(UIElement parent, UltraTabControlBase tabControl) : base(parent)
		{
		}

		public override UIElementBorderStyle BorderStyle
		{
			get { return UIElementBorderStyle.Solid; }
		}
	}
}
