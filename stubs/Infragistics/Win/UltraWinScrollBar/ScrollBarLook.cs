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

		public ScrollBarViewStyle ViewStyle { get; set; }
		public ScrollBarArrowStyle ScrollBarArrowStyle { get; set; }
		public DefaultableBoolean ShowMinMaxButtons { get; set; }
		public Appearance ButtonAppearanceHorizontal { get; set; } = new Appearance();
		public Appearance ButtonAppearanceVertical { get; set; } = new Appearance();
		public int VerticalScrollBarWidth { get; set; }
		public int HorizontalScrollBarHeight { get; set; }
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
			get { return this.thumbAppearance ?? (this.thumbAppearance = new Appearance()); }
			set { this.thumbAppearance = value; }
		}
	}
}
