// Stand-in for the vendor control library (not its code): the element that covers the radial menu's control.
namespace Infragistics.Win.UltraWinRadialMenu
{
	public class UltraRadialMenuFormUIElement : ControlUIElementBase
	{
		internal UltraRadialMenuFormUIElement(UltraRadialMenuControl control) : base(control, control, false)
		{
		}
	}
}
