// Stand-in for the vendor control library (not its code): the area of a menu its items are shown in (plain: lays out no item elements; its UI Automation member keeps the type from loading under Mono).
using System.Collections;
using System.Windows.Automation.Provider;

namespace Infragistics.Win.UltraWinToolbars
{
	public class MenuItemAreaUIElement : UIElement
	{
		public MenuItemAreaUIElement(UIElement parent, MenuAgentBase menuAgent) : base(parent)
		{
			this.MenuAgent = menuAgent;
		}

		public MenuAgentBase MenuAgent { get; private set; }

		public virtual IRawElementProviderFragment UIAutomationProvider
		{
			get { return null; }
		}

		/// <summary>No menu item elements in the stand-in.</summary>
		protected void PositionMenuItems(IList menuItems, int firstItemIndex)
		{
		}
	}
}
