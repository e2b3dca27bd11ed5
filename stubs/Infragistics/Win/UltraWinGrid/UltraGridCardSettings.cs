// Stand-in for the vendor control library (not its code): the card view settings of a band (laid out by UltraGridCardArea); a change redraws the grid.
namespace Infragistics.Win.UltraWinGrid
{
	public class UltraGridCardSettings
	{
		private int maxCardAreaRows, maxCardAreaCols, labelWidth, width;
		private CardStyle style;
		private CardScrollbars cardScrollbars;
		private bool autoFit, allowLabelSizing = true, showCaption = true;

		internal UltraGridBand Band { get; set; }

		private void Set<T>(ref T field, T value)
		{
			field = value;
			if (this.Band != null)
				this.Band.InvalidateGrid();
		}

		/// <summary>The most rows of cards the card area shows (0: as many as fit where the card scroll bar can show, else all).</summary>
		public int MaxCardAreaRows { get { return this.maxCardAreaRows; } set { this.Set(ref this.maxCardAreaRows, value); } }
		/// <summary>The most columns of cards the card area shows (0: as many as fit).</summary>
		public int MaxCardAreaCols { get { return this.maxCardAreaCols; } set { this.Set(ref this.maxCardAreaCols, value); } }
		public CardStyle Style { get { return this.style; } set { this.Set(ref this.style, value); } }
		public CardScrollbars CardScrollbars { get { return this.cardScrollbars; } set { this.Set(ref this.cardScrollbars, value); } }
		public int LabelWidth { get { return this.labelWidth; } set { this.Set(ref this.labelWidth, value); } }
		/// <summary>The card's width (0: the label width and room for the values).</summary>
		public int Width { get { return this.width; } set { this.Set(ref this.width, value); } }
		/// <summary>Cards widen to fill the card area.</summary>
		public bool AutoFit { get { return this.autoFit; } set { this.Set(ref this.autoFit, value); } }
		/// <summary>Dragging a label's right edge sizes the labels.</summary>
		public bool AllowLabelSizing { get { return this.allowLabelSizing; } set { this.Set(ref this.allowLabelSizing, value); } }
		public bool ShowCaption { get { return this.showCaption; } set { this.Set(ref this.showCaption, value); } }

		/// <summary>Puts every setting back to its default.</summary>
		public void Reset()
		{
			this.Style = default(CardStyle);
			this.CardScrollbars = default(CardScrollbars);
			this.LabelWidth = 0;
			this.Width = 0;
			this.MaxCardAreaRows = 0;
			this.MaxCardAreaCols = 0;
			this.AutoFit = false;
			this.AllowLabelSizing = true;
			this.ShowCaption = true;
		}
	}
}
