// Stand-in for the vendor control library (not its code): the caption header of a grid band.
namespace Infragistics.Win.UltraWinGrid
{
	public class BandHeader : HeaderBase
	{
		private TextOrientationInfo textOrientation;

		/// <summary>A change redraws the band's grid.</summary>
		public TextOrientationInfo TextOrientation
		{
			get { return this.textOrientation; }
			set
			{
				this.textOrientation = value;
				if (this.band.Layout != null && this.band.Layout.Grid != null)
					this.band.Layout.Grid.Invalidate();
			}
		}

		private readonly UltraGridBand band;

		internal BandHeader(UltraGridBand band)
		{
			this.band = band;
		}

		public override UltraGridBand Band
		{
			get { return this.band; }
		}
	}
}
