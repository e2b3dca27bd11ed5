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

		public float MaxZoomFactor { get; set; }
		public bool AllowZoomingWithMouseWheel { get; set; }
		public bool AllowPanningWithMouse { get; set; }
	}
}
