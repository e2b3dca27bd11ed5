// Stand-in for the vendor control library (not its code): a component that supplies the grid's filter user interface.
namespace Infragistics.Win.UltraWinGrid
{
	public interface IFilterUIProvider
	{
	}
}
