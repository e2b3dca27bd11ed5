// Stand-in for the vendor control library (not its code): the lines that connect rows.
namespace Infragistics.Win.UltraWinGrid
{
	public enum RowConnectorStyle
	{
		Default,
		None,
		Dotted,
		Solid,
		Dashed,
		Inset,
		Raised,
	}
}
