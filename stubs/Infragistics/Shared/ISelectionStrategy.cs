// Stand-in for the vendor control library (not its code): a selection strategy (how clicks and drags select a manager's items).
namespace Infragistics.Shared
{
	public interface ISelectionStrategy
	{
	}
}
