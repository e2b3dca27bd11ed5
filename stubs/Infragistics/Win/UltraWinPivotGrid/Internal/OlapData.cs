// Stand-in for the vendor control library (not its code): the OLAP data a pivot grid is bound to.
using System.Collections.Generic;
using Infragistics.Olap;

namespace Infragistics.Win.UltraWinPivotGrid.Internal
{
	internal class OlapData
	{
		private readonly Dictionary<AxisType, string> axisNames = new Dictionary<AxisType, string>();

		/// <summary>The names of the data's axes (the loaded data sets them).</summary>
		internal Dictionary<AxisType, string> AxisNames
		{
			get { return this.axisNames; }
		}

		internal string AxisNameFromType(AxisType axisType)
		{
			string name;
			return this.axisNames.TryGetValue(axisType, out name) ? name : null;
		}
	}
}
