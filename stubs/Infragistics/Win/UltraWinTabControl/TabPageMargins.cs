// Stand-in for the vendor control library (not its code): the space between a tab control's edge and its tab pages; a change places the page again.
namespace Infragistics.Win.UltraWinTabControl
{
	public class TabPageMargins : Infragistics.Win.Margins
	{
		public TabPageMargins()
		{
			// The tab control's page margins start at 0.
			this.Left = 0;
			this.Top = 0;
			this.Right = 0;
			this.Bottom = 0;
		}

		/// <summary>Called when a margin changes (the tab control places its page again).</summary>
		internal System.Action Changed;

		public new int Left
		{
			get { return base.Left; }
			set { base.Left = value; this.OnChanged(); }
		}

		public new int Top
		{
			get { return base.Top; }
			set { base.Top = value; this.OnChanged(); }
		}

		public new int Right
		{
			get { return base.Right; }
			set { base.Right = value; this.OnChanged(); }
		}

		public new int Bottom
		{
			get { return base.Bottom; }
			set { base.Bottom = value; this.OnChanged(); }
		}

		private void OnChanged()
		{
			if (this.Changed != null)
				this.Changed();
		}
	}
}
