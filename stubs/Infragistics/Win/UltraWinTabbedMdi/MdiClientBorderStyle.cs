// Stand-in for the vendor control library (not its code): the border of the MDI client area.
namespace Infragistics.Win.UltraWinTabbedMdi
{
	public enum MdiClientBorderStyle
	{
		Default,
		None,
		Inset,
		Solid
	}
}
