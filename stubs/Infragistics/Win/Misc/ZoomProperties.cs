// Stand-in for the vendor control library (not its code): the zoom settings of a zoom panel.
namespace Infragistics.Win.Misc
{
	public class ZoomProperties
	{
		private readonly UltraZoomPanel owner;
		private float zoomFactor = 1f;

		internal ZoomProperties(UltraZoomPanel owner)
		{
			this.owner = owner;
		}

		/// <summary>The zoom as a ratio (1 is 100%); a change raises the panel's ZoomFactorChanged.</summary>
		public float ZoomFactor
		{
			get { return this.zoomFactor; }
			set
			{
				if (this.zoomFactor == value)
					return;
				this.zoomFactor = value;
				this.owner.OnZoomFactorChanged();
			}
		}

		/// <summary>The largest zoom; a lower maximum brings a larger ZoomFactor down to it.</summary>
		public float MaxZoomFactor
		{
			get { return this.maxZoomFactor; }
			set
			{
				this.maxZoomFactor = value;
				if (this.zoomFactor > value)
					this.ZoomFactor = value;
			}
		}
		private float maxZoomFactor;

		public bool AllowZoomingWithMouseWheel { get; set; }
		public bool AllowPanningWithMouse { get; set; }
	}
}
