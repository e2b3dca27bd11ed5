// Stand-in for the vendor control library (not its code): appearances of one object per state (normal, hot tracked, selected).
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public abstract class AppearanceSetBase
	{
		private Appearance normal;
		private Appearance hotTracking;
		private Appearance selected;

		public Appearance Normal
		{
			get { return this.normal ?? (this.normal = new Appearance()); }
			set { this.normal = value; }
		}

		public Appearance HotTracking
		{
			get { return this.hotTracking ?? (this.hotTracking = new Appearance()); }
			set { this.hotTracking = value; }
		}

		public Appearance Selected
		{
			get { return this.selected ?? (this.selected = new Appearance()); }
			set { this.selected = value; }
		}

		internal bool ShouldSerializeButtonAppearance()
		{
			return this.normal != null || this.hotTracking != null || this.selected != null;
		}
	}
}
