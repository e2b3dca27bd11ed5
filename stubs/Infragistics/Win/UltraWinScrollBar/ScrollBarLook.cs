// Stand-in for the vendor control library (not its code): scroll bar appearance settings of a control.
using System;

namespace Infragistics.Win.UltraWinScrollBar
{
	[Serializable]
	public class ScrollBarLook
	{
		private Appearance appearance;
		private Appearance trackAppearance;
		private Appearance buttonAppearance;
		private Appearance thumbAppearance;

		private ScrollBarViewStyle viewStyle;

		/// <summary>The bars' look (StyleLook); a change draws them again.</summary>
		public ScrollBarViewStyle ViewStyle
		{
			get { return this.viewStyle; }
			set { this.viewStyle = value; if (this.Changed != null) this.Changed(this, EventArgs.Empty); }
		}
		private ScrollBarArrowStyle scrollBarArrowStyle;

		/// <summary>Where the bars' arrow buttons are (at each end, or both at one); a change draws them again.</summary>
		public ScrollBarArrowStyle ScrollBarArrowStyle
		{
			get { return this.scrollBarArrowStyle; }
			set { this.scrollBarArrowStyle = value; if (this.Changed != null) this.Changed(this, EventArgs.Empty); }
		}
		private DefaultableBoolean showMinMaxButtons;

		/// <summary>Whether the bars show buttons to their ends; a change draws them again.</summary>
		public DefaultableBoolean ShowMinMaxButtons
		{
			get { return this.showMinMaxButtons; }
			set { this.showMinMaxButtons = value; if (this.Changed != null) this.Changed(this, EventArgs.Empty); }
		}
		private Appearance buttonAppearanceHorizontal;
		private Appearance buttonAppearanceVertical;

		/// <summary>The look of the horizontal bar's buttons; a change draws them again.</summary>
		public Appearance ButtonAppearanceHorizontal
		{
			get { return this.buttonAppearanceHorizontal ?? (this.ButtonAppearanceHorizontal = new Appearance()); }
			set { this.buttonAppearanceHorizontal = this.Watched(value); }
		}

		/// <summary>The look of the vertical bar's buttons; a change draws them again.</summary>
		public Appearance ButtonAppearanceVertical
		{
			get { return this.buttonAppearanceVertical ?? (this.ButtonAppearanceVertical = new Appearance()); }
			set { this.buttonAppearanceVertical = this.Watched(value); }
		}
		private int verticalScrollBarWidth;
		private int horizontalScrollBarHeight;

		/// <summary>Raised when a scroll bar size, the view style, the min/max buttons or the thumb's colours change, so that the control drawing the bars draws them again.</summary>
		internal event EventHandler Changed;

		/// <summary>The vertical bar's width (0: the system's).</summary>
		public int VerticalScrollBarWidth
		{
			get { return this.verticalScrollBarWidth; }
			set { this.verticalScrollBarWidth = value; if (this.Changed != null) this.Changed(this, EventArgs.Empty); }
		}

		/// <summary>The horizontal bar's height (0: the system's).</summary>
		public int HorizontalScrollBarHeight
		{
			get { return this.horizontalScrollBarHeight; }
			set { this.horizontalScrollBarHeight = value; if (this.Changed != null) this.Changed(this, EventArgs.Empty); }
		}

		public int VerticalScrollBarArrowHeight { get; set; }
		public int HorizontalScrollBarArrowWidth { get; set; }

		public Appearance Appearance
		{
			get { return this.appearance ?? (this.appearance = new Appearance()); }
			set { this.appearance = value; }
		}

		public Appearance TrackAppearance
		{
			get { return this.trackAppearance ?? (this.trackAppearance = new Appearance()); }
			set { this.trackAppearance = value; }
		}

		public Appearance ButtonAppearance
		{
			get { return this.buttonAppearance ?? (this.buttonAppearance = new Appearance()); }
			set { this.buttonAppearance = value; }
		}

		public Appearance ThumbAppearance
		{
			get
			{
				if (this.thumbAppearance == null)
					this.ThumbAppearance = new Appearance();
				return this.thumbAppearance;
			}
			set { this.thumbAppearance = this.Watched(value); }
		}

		/// <summary>The appearance, whose changes raise Changed.</summary>
		private Appearance Watched(Appearance value)
		{
			if (value != null)
				value.Changed += (sender, e) => { if (this.Changed != null) this.Changed(this, EventArgs.Empty); };
			return value;
		}
	}
}
