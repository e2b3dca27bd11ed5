// Stand-in for the vendor control library (not its code): a button of a pane's caption (close, pin); its context is the pane.
namespace Infragistics.Win.UltraWinDock
{
	public class PaneButtonUIElement : UIElement
	{
		public PaneButtonUIElement(UIElement parent, DockablePaneBase pane, PaneButton button) : base(parent)
		{
			this.PrimaryContext = pane;
			this.Button = button;
		}

		public PaneButton Button { get; private set; }

		/// <summary>False for a button the pane does not allow (drawn disabled).</summary>
		public bool Enabled { get; internal set; }
	}
}
