// Stand-in for the vendor control library (not its code): shows a collection in a property grid as an expandable list of its items, each under the name GetItemName gives.
using System;
using System.Collections;
using System.ComponentModel;

namespace Infragistics.Shared
{
	public class ExpandableCollectionConverter : ExpandableObjectConverter
	{
		protected virtual string GetItemName(int index, object item, int count)
		{
			return "[" + index + "]";
		}

		public override PropertyDescriptorCollection GetProperties(ITypeDescriptorContext context, object value, Attribute[] attributes)
		{
			IList list = value as IList;
			if (list == null)
				return base.GetProperties(context, value, attributes);
			PropertyDescriptor[] items = new PropertyDescriptor[list.Count];
			for (int i = 0; i < list.Count; i++)
				items[i] = new ItemDescriptor(this.GetItemName(i, list[i], list.Count), list, i);
			return new PropertyDescriptorCollection(items);
		}

		public override bool GetPropertiesSupported(ITypeDescriptorContext context)
		{
			return true;
		}

		private class ItemDescriptor : PropertyDescriptor
		{
			private readonly IList list;
			private readonly int index;

			public ItemDescriptor(string name, IList list, int index) : base(name, null)
			{
				this.list = list;
				this.index = index;
			}

			public override Type ComponentType { get { return this.list.GetType(); } }
			public override bool IsReadOnly { get { return true; } }
			public override Type PropertyType { get { return this.list[this.index] == null ? typeof(object) : this.list[this.index].GetType(); } }
			public override bool CanResetValue(object component) { return false; }
			public override object GetValue(object component) { return this.list[this.index]; }
			public override void ResetValue(object component) { }
			public override void SetValue(object component, object value) { }
			public override bool ShouldSerializeValue(object component) { return false; }
		}
	}
}
