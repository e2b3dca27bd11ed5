// Stand-in for the vendor control library (not its code): the tooltip text and style for one control or item.
namespace Infragistics.Win.UltraWinToolTip
{
	public class UltraToolTipInfo
	{
		public UltraToolTipInfo()
		{
		}

		public UltraToolTipInfo(string toolTipText, ToolTipImage toolTipImage, string toolTipTitle, DefaultableBoolean enabled)
		{
			this.ToolTipText = toolTipText;
			this.ToolTipImage = toolTipImage;
			this.ToolTipTitle = toolTipTitle;
			this.Enabled = enabled;
		}

		public ToolTipImage ToolTipImage { get; set; }
		public DefaultableBoolean Enabled { get; set; }
		public Infragistics.Win.ToolTipTextStyle ToolTipTextStyle { get; set; }
		public string ToolTipTextFormatted { get; set; }
		public string ToolTipText { get; set; }
		public string ToolTipTitle { get; set; }
	}
}
