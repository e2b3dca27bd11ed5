// Stand-in for the vendor control library (not its code): a role of an application style with the settings it gives elements.
namespace Infragistics.Win.AppStyling
{
	public class UIRole
	{
		public UIElementBorderStyle BorderStyle { get; set; }
	}
}
