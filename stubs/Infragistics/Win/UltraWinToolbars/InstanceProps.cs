// Stand-in for the vendor control library (not its code): the settings of one placement of a tool.
namespace Infragistics.Win.UltraWinToolbars
{
	public class InstanceProps
	{
		public bool IsFirstInGroup { get; set; }
		/// <summary>The name of the button group the tool joins on a ribbon group.</summary>
		public string ButtonGroup { get; set; }
		public int Width { get; set; }
		public RibbonToolSize MinimumSizeOnRibbon { get; set; }
		public RibbonToolSize PreferredSizeOnRibbon { get; set; }
	}
}
