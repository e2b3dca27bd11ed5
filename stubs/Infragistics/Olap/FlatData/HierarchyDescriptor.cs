// Stand-in for the vendor control library (not its code): describes the hierarchy made from one property of the items: an "all" level above the property's values.
using System.ComponentModel;

namespace Infragistics.Olap.FlatData
{
	public class HierarchyDescriptor
	{
		public HierarchyDescriptor(PropertyDescriptor propertyDescriptor)
		{
			this.PropertyDescriptor = propertyDescriptor;
			this.LevelDescriptors.Add(new LevelDescriptor("all"));
			this.LevelDescriptors.Add(new LevelDescriptor(propertyDescriptor.Name));
		}

		public PropertyDescriptor PropertyDescriptor { get; private set; }
		public LevelDescriptorCollection LevelDescriptors { get; } = new LevelDescriptorCollection();
	}
}
