// Stand-in for the vendor control library (not its code): whether and where the grid offers a row for adding.
namespace Infragistics.Win.UltraWinGrid
{
	public enum AllowAddNew
	{
		No,
		FixedAddRowOnTop,
		TemplateOnTop,
		TemplateOnBottom,
		TemplateOnTopWithTabRepeat,
		FixedAddRowOnBottom,
		Yes,
	}
}
