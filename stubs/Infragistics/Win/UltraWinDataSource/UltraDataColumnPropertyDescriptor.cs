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
		/// <summary>A column set ReadOnly is; one left at Default follows the data source's ReadOnly.</summary>
		public override bool IsReadOnly
		{
			get
			{
				if (this.column.ReadOnly != DefaultableBoolean.Default)
					return this.column.ReadOnly == DefaultableBoolean.True;
				return this.column.Band != null && this.column.Band.DataSource != null && this.column.Band.DataSource.ReadOnly;
			}
		}
		public override Type PropertyType { get { return this.column.DataType; } }
		public override bool CanResetValue(object component) { return false; }
		public override void ResetValue(object component) { }
		public override bool ShouldSerializeValue(object component) { return false; }

		public override object GetValue(object component)
		{
			return ((UltraDataRow)component)[this.column.Key];
		}

		/// <summary>A bound control's write: CellDataUpdating is raised first; a cancel drops the value, CacheData false leaves it to the handler.</summary>
		public override void SetValue(object component, object value)
		{
			UltraDataRow row = (UltraDataRow)component;
			CellDataUpdatingEventArgs e = this.column.Band.DataSource.OnCellDataUpdating(row, this.column, value);
			if (e.Cancel)
				return;
			if (e.CacheData)
				row[this.column.Key] = value;
			else
				Infragistics.Win.UltraWinGrid.UltraGridRow.FilterInputVersion++;
		}
	}
}
