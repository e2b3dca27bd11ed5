// Stand-in for the vendor control library (not its code): a filter that customizes how a control's elements are drawn.
namespace Infragistics.Win
{
	public interface IUIElementDrawFilter
	{
	}
}
