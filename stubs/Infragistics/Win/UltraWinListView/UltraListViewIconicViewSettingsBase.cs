// Stand-in for the vendor control library (not its code): the settings of the views that show items as icons (Icons, Tiles, Thumbnails).
using System.Drawing;

namespace Infragistics.Win.UltraWinListView
{
	public abstract class UltraListViewIconicViewSettingsBase : UltraListViewViewSettingsBase
	{
		/// <summary>MaxLines' initial value: not set.</summary>
		internal const int defaultMaxLines = 0;

		public ItemAlignment Alignment { get; set; }
		public Size Spacing { get; set; }
		public Size ItemSize { get; set; }
		public int MaxLines { get; set; } = defaultMaxLines;
		public TextAreaAlignment TextAreaAlignment { get; set; }
	}
}
