// Stand-in for the vendor control library (not its code): a panel whose content can be zoomed and panned (the stand-in keeps the zoom settings; it draws its content unscaled).
using System;
using System.ComponentModel;

namespace Infragistics.Win.Misc
{
	public class UltraZoomPanel : UltraPanel, ISupportInitialize
	{
		public UltraZoomPanel()
		{
			this.ZoomProperties = new ZoomProperties(this);
		}

		public ZoomProperties ZoomProperties { get; private set; }

		/// <summary>Raised when ZoomProperties.ZoomFactor changes.</summary>
		public event EventHandler ZoomFactorChanged;

		internal void OnZoomFactorChanged()
		{
			if (this.ZoomFactorChanged != null)
				this.ZoomFactorChanged(this, EventArgs.Empty);
		}

		void ISupportInitialize.BeginInit() { }
		void ISupportInitialize.EndInit() { }
	}
}
