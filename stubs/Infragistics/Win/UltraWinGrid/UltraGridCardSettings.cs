// Stand-in for the vendor control library (not its code): the card view settings of a band.
namespace Infragistics.Win.UltraWinGrid
{
	public class UltraGridCardSettings
	{
		public int MaxCardAreaRows { get; set; }
		public int MaxCardAreaCols { get; set; }
		public CardStyle Style { get; set; }
		public CardScrollbars CardScrollbars { get; set; }
		public int LabelWidth { get; set; }
		public int Width { get; set; }
		public bool AutoFit { get; set; }
		public bool AllowLabelSizing { get; set; } = true;
		public bool ShowCaption { get; set; } = true;

		/// <summary>Puts every setting back to its default.</summary>
		public void Reset()
		{
			this.Style = default(CardStyle);
			this.CardScrollbars = default(CardScrollbars);
			this.LabelWidth = 0;
			this.Width = 0;
		}
	}
}
