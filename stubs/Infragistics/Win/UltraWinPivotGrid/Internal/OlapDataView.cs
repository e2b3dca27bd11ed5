// Stand-in for the vendor control library (not its code): the view of the loaded OLAP data (data source and the keys of its columns).
using System.Collections.Generic;
using Infragistics.Olap;

namespace Infragistics.Win.UltraWinPivotGrid.Internal
{
	internal class OlapDataView
	{
		private readonly Dictionary<AxisType, Dictionary<string, int>> keys = new Dictionary<AxisType, Dictionary<string, int>>();

		internal OlapDataSource DataSource { get; set; }

		/// <summary>The index of each item of the axis by its key (the loaded data fills it).</summary>
		internal Dictionary<string, int> GetKeysAndIndices(AxisType axisType)
		{
			Dictionary<string, int> lookup;
			if (!this.keys.TryGetValue(axisType, out lookup))
				this.keys[axisType] = lookup = new Dictionary<string, int>();
			return lookup;
		}
	}
}
