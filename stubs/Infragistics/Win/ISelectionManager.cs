// Stand-in for the vendor control library (not its code): a control whose items the selection strategies select.
namespace Infragistics.Win
{
	public interface ISelectionManager
	{
	}
}
