// Stand-in for the vendor control library (not its code): the settings of a popup menu tool.
namespace Infragistics.Win.UltraWinToolbars
{
	public class PopupMenuSettings
	{
		public DefaultableBoolean IsSideStripVisible { get; set; }
		public Appearance SideStripAppearance { get; set; } = new Appearance();
		public int SideStripWidth { get; set; }
		public PopupStyle PopupStyle { get; set; }
	}
}
