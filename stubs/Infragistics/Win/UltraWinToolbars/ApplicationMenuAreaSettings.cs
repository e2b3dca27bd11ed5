// Stand-in for the vendor control library (not its code): the settings of one side of a ribbon's application menu.
namespace Infragistics.Win.UltraWinToolbars
{
	public class ApplicationMenuAreaSettings
	{
		public LabelMenuDisplayStyle LabelDisplayStyle { get; set; }
	}
}
