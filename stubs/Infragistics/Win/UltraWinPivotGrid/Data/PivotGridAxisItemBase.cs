// Stand-in for the vendor control library (not its code): base of a pivot grid row or column (index and key).
using Infragistics.Olap;

namespace Infragistics.Win.UltraWinPivotGrid.Data
{
	public abstract class PivotGridAxisItemBase
	{
		protected PivotGridAxisItemBase(int index, string key)
		{
			this.Index = index;
			this.Key = key;
		}

		public int Index { get; private set; }
		public string Key { get; private set; }

		/// <summary>The key of the item at the index on the axis.</summary>
		internal static string GetKey(UltraPivotGrid control, AxisType axis, int index)
		{
			PivotGridAxisItemBase item = axis == AxisType.Row
				? (PivotGridAxisItemBase)control.Rows[index, true]
				: control.Columns[index, true];
			return item != null ? item.Key : null;
		}
	}
}
