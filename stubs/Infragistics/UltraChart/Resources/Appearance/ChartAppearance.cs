// Stand-in for the vendor control library (not its code): base of the chart's appearance objects; keeps its chart component and update flag.
using Infragistics.UltraChart.Resources;
using Infragistics.UltraChart.Shared.Styles;

namespace Infragistics.UltraChart.Resources.Appearance
{
	public abstract class ChartAppearance : IProvideChartComponent
	{
		protected internal IChartComponent component;
		private bool noUpdate;

		protected ChartAppearance()
		{
		}

		protected ChartAppearance(IChartComponent chartComponent)
		{
			this.component = chartComponent;
		}

		public IChartComponent ChartComponent
		{
			get { return this.component; }
			set { this.SetComponent(value); }
		}

		public virtual void SetComponent(IChartComponent component)
		{
			this.component = component;
		}

		public virtual void SetNoUpdate(bool noUpdate)
		{
			this.noUpdate = noUpdate;
		}

		/// <summary>Redraws the chart unless updates are suspended.</summary>
		protected internal void UpdateAll(bool dataChanged, bool layersChanged)
		{
			if (!this.noUpdate && this.component != null)
				this.component.Invalidate(CacheLevel.LayerLevelCache);
		}
	}
}
