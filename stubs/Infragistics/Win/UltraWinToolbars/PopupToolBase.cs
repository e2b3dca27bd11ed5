// Stand-in for the vendor control library (not its code): the base of the tools that drop down a popup (menus, control containers).
namespace Infragistics.Win.UltraWinToolbars
{
	public abstract class PopupToolBase : ToolBase
	{
		protected PopupToolBase(string key) : base(key)
		{
		}
	}
}
