// Stand-in for the vendor control library (not its code): a tab strip whose tabs all show the same shared controls below the tab row.
using System;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.UltraWinTabs;

namespace Infragistics.Win.UltraWinTabControl
{
	public class UltraTabStripControl : UltraTabControl
	{
		private const int HeaderHeight = 22;

		private Appearance appearance;

		/// <summary>The appearance of the tabs, made on first use.</summary>
		public Appearance Appearance
		{
			get { return this.appearance ?? (this.appearance = new Appearance()); }
			set { this.appearance = value; }
		}

		public Size ImageSize { get; set; }
		public TabLayoutStyle TabLayoutStyle { get; set; }

		/// <summary>The shared controls page fills the area below the tab row.</summary>
		protected override void OnLayout(LayoutEventArgs e)
		{
			base.OnLayout(e);
			if (this.SharedControlsPage != null)
				this.SharedControlsPage.Bounds = new Rectangle(1, HeaderHeight + 1, Math.Max(0, this.Width - 2), Math.Max(0, this.Height - HeaderHeight - 2));
		}
	}
}
