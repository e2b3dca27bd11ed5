// Stand-in for the vendor control library (not its code): the settings of a dockable pane.
namespace Infragistics.Win.UltraWinDock
{
	public class DockablePaneSettings
	{
		public DefaultableBoolean AllowClose { get; set; }
		public Appearance CaptionAppearance { get; set; }
	}
}
