// Stand-in for the vendor control library (not its code): the base of the drop-down grid controls.
namespace Infragistics.Win.UltraWinGrid
{
	public abstract class UltraDropDownBase : UltraGridBase
	{
	}
}
