// Stand-in for the vendor control library (not its code): a list of paint elements that belongs to a chart component.
using System.Collections;
using System.Collections.Generic;
using Infragistics.UltraChart.Resources;

namespace Infragistics.UltraChart.Resources.Appearance
{
	public class PaintElementCollection : IEnumerable
	{
		private readonly List<PaintElement> items = new List<PaintElement>();

		public PaintElementCollection(IChartComponent component)
		{
			this.Component = component;
		}

		public IChartComponent Component { get; set; }

		public int Count
		{
			get { return this.items.Count; }
		}

		public PaintElement this[int index]
		{
			get { return this.items[index]; }
		}

		public int Add(PaintElement pe)
		{
			this.items.Add(pe);
			return this.items.Count - 1;
		}

		public void AddRange(PaintElement[] pes)
		{
			this.items.AddRange(pes);
		}

		public IEnumerator GetEnumerator()
		{
			return this.items.GetEnumerator();
		}
	}
}
