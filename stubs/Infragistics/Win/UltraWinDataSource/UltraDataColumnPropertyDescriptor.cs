// Stand-in for the vendor control library (not its code): the binding field of a data source column; reading it reads the row's cell value.
using System;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinDataSource
{
	internal class UltraDataColumnPropertyDescriptor : PropertyDescriptor
	{
		private readonly UltraDataColumn column;

		internal UltraDataColumnPropertyDescriptor(UltraDataColumn column)
			: base(column.Key, null)
		{
			this.column = column;
		}

		public override Type ComponentType { get { return typeof(UltraDataRow); } }
		public override bool IsReadOnly { get { return false; } }
		public override Type PropertyType { get { return this.column.DataType; } }
		public override bool CanResetValue(object component) { return false; }
		public override void ResetValue(object component) { }
		public override bool ShouldSerializeValue(object component) { return false; }

		public override object GetValue(object component)
		{
			return ((UltraDataRow)component)[this.column.Key];
		}

		public override void SetValue(object component, object value)
		{
			((UltraDataRow)component)[this.column.Key] = value;
		}
	}
}
