// Stand-in for the vendor control library (not its code): the control that shows a radial menu, as its elements see it.
namespace Infragistics.Win.UltraWinRadialMenu.Internal
{
	internal interface IUltraRadialMenuForm
	{
		void OnMouseEnterElement(UIElementEventArgs e);
		void OnMouseLeaveElement(UIElementEventArgs e);
	}
}
