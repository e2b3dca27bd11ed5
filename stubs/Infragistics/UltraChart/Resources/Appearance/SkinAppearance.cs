// Stand-in for the vendor control library (not its code): the paint elements a skinned chart cycles through.
namespace Infragistics.UltraChart.Resources.Appearance
{
	public class SkinAppearance
	{
		private PaintElementCollection pEs = new PaintElementCollection(null);

		public PaintElementCollection PEs
		{
			get { return this.pEs; }
			set { this.pEs = value; }
		}

		public bool ApplyRowWise { get; set; }
	}
}
