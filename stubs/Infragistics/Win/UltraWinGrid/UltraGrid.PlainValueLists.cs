// Stand-in for the vendor control library (not its code): a bound list of plain values (strings, numbers, enum values, dates)
// shows one column, Value, whose cells hold the items themselves, rather than the fields of the value's type (such as a string's
// Length). The rest of the grid is in UltraGrid.cs.
using System;
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGrid
	{
		/// <summary>The fields of the band's list items: for the bound list of plain values, the one field that is the item itself.</summary>
		private PropertyDescriptorCollection GetListItemFields(PropertyDescriptor[] listAccessors)
		{
			Type itemType = listAccessors == null ? ListBindingHelper.GetListItemType(this.list) : null;
			if (itemType != null && (itemType.IsPrimitive || itemType.IsEnum || itemType == typeof(string) || itemType == typeof(decimal) || itemType == typeof(DateTime)))
				return new PropertyDescriptorCollection(new PropertyDescriptor[] { new ItemValueField(itemType) });
			return ListBindingHelper.GetListItemProperties(this.list, listAccessors);
		}

		/// <summary>The field of a plain value: the item itself (read-only, as the item can't be changed in place).</summary>
		private sealed class ItemValueField : PropertyDescriptor
		{
			private readonly Type type;

			internal ItemValueField(Type type)
				: base("Value", null)
			{
				this.type = type;
			}

			public override Type ComponentType { get { return this.type; } }
			public override bool IsReadOnly { get { return true; } }
			public override Type PropertyType { get { return this.type; } }
			public override bool CanResetValue(object component) { return false; }
			public override object GetValue(object component) { return component; }
			public override void ResetValue(object component) { }
			public override bool ShouldSerializeValue(object component) { return false; }

			public override void SetValue(object component, object value)
			{
				throw new NotSupportedException("A plain value of the list can't be changed in place.");
			}
		}
	}
}
