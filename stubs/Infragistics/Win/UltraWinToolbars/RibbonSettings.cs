// Stand-in for the vendor control library (not its code): the ribbon settings of a toolbars manager.
namespace Infragistics.Win.UltraWinToolbars
{
	public class RibbonSettings
	{
		public Appearance CaptionAreaAppearance { get; set; }
	}
}
