// Stand-in for the vendor control library (not its code): the data of a flat data source's InitializeMeasureDescriptor event: the measure descriptor to set up.
using System;

namespace Infragistics.Olap.FlatData
{
	public class InitializeMeasureDescriptorEventArgs : EventArgs
	{
		public InitializeMeasureDescriptorEventArgs(MeasureDescriptor descriptor)
		{
			this.MeasureDescriptor = descriptor;
		}

		public MeasureDescriptor MeasureDescriptor { get; private set; }
	}
}
