// Stand-in for the vendor control library (not its code): the tooltip text and style for one control or item.
namespace Infragistics.Win.UltraWinToolTip
{
	public class UltraToolTipInfo
	{
		public Infragistics.Win.ToolTipTextStyle ToolTipTextStyle { get; set; }
		public string ToolTipTextFormatted { get; set; }
		public string ToolTipText { get; set; }
		public string ToolTipTitle { get; set; }
	}
}
