// Stand-in for the vendor control library (not its code): base of the series' point lists; adding or removing redraws the chart unless updates are suspended.
using System.Collections;
using Infragistics.UltraChart.Resources;
using Infragistics.UltraChart.Resources.Appearance;
using Infragistics.UltraChart.Shared.Styles;

namespace Infragistics.UltraChart.Data.Series
{
	public abstract class DataPointCollection : IProvideDataPoints, IProvideChartComponent, IEnumerable
	{
		private readonly ArrayList items = new ArrayList();
		private bool noUpdate;

		protected DataPointCollection(IChartComponent component)
		{
			this.ChartComponent = component;
		}

		public IChartComponent ChartComponent { get; set; }

		public int Count
		{
			get { return this.items.Count; }
		}

		IDataPoint IProvideDataPoints.this[int index]
		{
			get { return (IDataPoint)this.items[index]; }
		}

		public void AddPointInternal(IDataPoint point)
		{
			this.items.Add(point);
			this.Changed();
		}

		public void Remove(object point)
		{
			this.items.Remove(point);
			this.Changed();
		}

		public void SetNoUpdate(bool noUpdate)
		{
			this.noUpdate = noUpdate;
		}

		public IEnumerator GetEnumerator()
		{
			return this.items.GetEnumerator();
		}

		protected ArrayList Items
		{
			get { return this.items; }
		}

		private void Changed()
		{
			if (!this.noUpdate && this.ChartComponent != null)
				this.ChartComponent.Invalidate(CacheLevel.LayerLevelCache);
		}
	}
}
