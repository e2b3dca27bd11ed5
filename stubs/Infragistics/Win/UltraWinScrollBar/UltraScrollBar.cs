// Stand-in for the vendor control library (not its code): a styled horizontal scroll bar.
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinScrollBar
{
	public class UltraScrollBar : HScrollBar, System.ComponentModel.ISupportInitialize
	{
		/// <summary>The size the scroll bar takes when it is not sized automatically.</summary>
		public Size NonAutoSize { get; set; }
		public ScrollBarViewStyle ViewStyle { get; set; }
		public UIElementButtonStyle ButtonStyle { get; set; }
		public DefaultableBoolean UseOsThemes { get; set; }

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}
	}
}
