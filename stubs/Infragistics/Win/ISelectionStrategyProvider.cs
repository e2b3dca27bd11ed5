// Stand-in for the vendor control library (not its code): an object that provides selection strategies.
namespace Infragistics.Win
{
	public interface ISelectionStrategyProvider
	{
	}
}
