// Stand-in for the vendor control library (not its code): a panel of a status bar, keeping its text and settings.
namespace Infragistics.Win.UltraWinStatusBar
{
	public class UltraStatusPanel
	{
		private string text;

		/// <summary>The bar the panel was added to.</summary>
		internal UltraStatusBar Owner { get; set; }

		/// <summary>The panel's text; a change repaints the bar.</summary>
		public string Text
		{
			get { return this.text; }
			set
			{
				this.text = value;
				if (this.Owner != null)
					this.Owner.Invalidate();
			}
		}

		public string Key { get; set; }
		public int Width { get; set; }
		public PanelSizingMode SizingMode { get; set; }
		public PanelStyle Style { get; set; }
	}
}
