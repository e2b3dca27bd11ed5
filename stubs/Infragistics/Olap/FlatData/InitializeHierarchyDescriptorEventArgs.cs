// Stand-in for the vendor control library (not its code): the data of a flat data source's InitializeHierarchyDescriptor event: the hierarchy descriptor to set up.
using System;

namespace Infragistics.Olap.FlatData
{
	public class InitializeHierarchyDescriptorEventArgs : EventArgs
	{
		public InitializeHierarchyDescriptorEventArgs(HierarchyDescriptor descriptor)
		{
			this.HierarchyDescriptor = descriptor;
		}

		public HierarchyDescriptor HierarchyDescriptor { get; private set; }
	}
}
