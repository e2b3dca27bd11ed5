// Stand-in for the vendor control library (not its code): the bands the designer defines for a grid layout.
namespace Infragistics.Win.UltraWinGrid
{
	public class BandsSerializer
	{
		private readonly UltraGridLayout layout;

		internal BandsSerializer(UltraGridLayout layout)
		{
			this.layout = layout;
		}

		/// <summary>A designer band: the top band (no parent) takes the place of the layout's first band; its columns stay when the grid binds, matched to the fields by key.</summary>
		public void Add(UltraGridBand band)
		{
			this.layout.Bands.AddDesignerBand(band);
		}
	}
}
