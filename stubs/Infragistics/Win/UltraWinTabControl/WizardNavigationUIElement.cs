// Stand-in for the vendor control library (not its code): the design-time page buttons of a wizard-style tab control.
namespace Infragistics.Win.UltraWinTabControl
{
	public class WizardNavigationUIElement : UIElement
	{
		public WizardNavigationUIElement(UIElement parent, UltraTabControlBase tabControl) : base(parent)
		{
		}
	}
}
