// Stand-in for the vendor control library (not its code): the caption header of a grid band.
namespace Infragistics.Win.UltraWinGrid
{
	public class BandHeader : HeaderBase
	{
		public TextOrientationInfo TextOrientation { get; set; }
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
