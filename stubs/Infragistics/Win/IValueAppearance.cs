// Stand-in for the vendor control library (not its code): appearances that depend on a cell's value (a column's ValueBasedAppearance).
namespace Infragistics.Win
{
	public interface IValueAppearance
	{
	}
}
