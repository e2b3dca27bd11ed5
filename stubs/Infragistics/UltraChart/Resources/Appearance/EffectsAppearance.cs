// Stand-in for the vendor control library (not its code): the effects of a chart.
namespace Infragistics.UltraChart.Resources.Appearance
{
	public class EffectsAppearance
	{
		private EffectsCollection effects = new EffectsCollection();

		public bool Enabled { get; set; } = true;

		public EffectsCollection Effects
		{
			get { return this.effects; }
			set { this.effects = value; }
		}
	}
}
