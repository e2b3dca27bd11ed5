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
		public ScrollBarArrowStyle ScrollBarArrowStyle { get; set; }
		private DefaultableBoolean showMinMaxButtons;

		/// <summary>Whether the bars show buttons to their ends; a change draws them again.</summary>
		public DefaultableBoolean ShowMinMaxButtons
		{
			get { return this.showMinMaxButtons; }
			set { this.showMinMaxButtons = value; if (this.Changed != null) this.Changed(this, EventArgs.Empty); }
		}
		public Appearance ButtonAppearanceHorizontal { get; set; } = new Appearance();
		public Appearance ButtonAppearanceVertical { get; set; } = new Appearance();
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
			set
			{
				this.thumbAppearance = value;
				if (value != null)
					value.Changed += (sender, e) => { if (this.Changed != null) this.Changed(this, EventArgs.Empty); };
			}
		}
	}
}
