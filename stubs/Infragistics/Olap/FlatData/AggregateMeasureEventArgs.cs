// Stand-in for the vendor control library (not its code): the data of a flat data source's AggregateMeasure event: the items of a cell, and the value a handler computes for them.
using System;
using System.Collections;

namespace Infragistics.Olap.FlatData
{
	public class AggregateMeasureEventArgs : EventArgs
	{
		public AggregateMeasureEventArgs(MeasureDescriptor measureDescriptor, IEnumerable items)
		{
			this.MeasureDescriptor = measureDescriptor;
			this.Items = items;
		}

		public MeasureDescriptor MeasureDescriptor { get; private set; }
		public IEnumerable Items { get; private set; }
		public object Value { get; set; }

		/// <summary>Set by a handler that computed Value itself.</summary>
		public bool Handled { get; set; }
	}
}
