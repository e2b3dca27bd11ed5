// Stand-in for the vendor control library (not its code): a component that provides the popup a drop-down button shows (a toolbars manager's popup menu or a popup control container).
namespace Infragistics.Win
{
	public interface IPopupItemProvider
	{
	}
}
