// Stand-in for the vendor control library (not its code): the caption of a pane's window (its context is the pane).
namespace Infragistics.Win.UltraWinDock
{
	public class PaneCaptionUIElement : UIElement
	{
		public PaneCaptionUIElement(UIElement parent, DockablePaneBase pane) : base(parent)
		{
			this.PrimaryContext = pane;
		}

		public DockablePaneBase Pane
		{
			get { return (DockablePaneBase)this.PrimaryContext; }
		}
	}
}
