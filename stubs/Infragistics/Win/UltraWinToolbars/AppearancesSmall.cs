// Stand-in for the vendor control library (not its code): the small-image appearance of a tool.
namespace Infragistics.Win.UltraWinToolbars
{
	public class AppearancesSmall
	{
		public Appearance Appearance { get; set; }
	}
}
