#region Using Directives

using Infragistics.Win.DataVisualization;
using DataStockPoint = Infragistics.Extension.Models.DataStockPoint;
using DataStockSample = Infragistics.Extension.Models.DataStockSample;

#endregion // Using Directives

namespace Infragistics.Samples
{
	#region DataTypes Enumeration

	/// <summary>
	/// A enumeration type of different types of data available. 
	/// </summary>
	internal enum DataTypes
	{
		/// <summary>
		/// Names are parsed back from the combo text, and each needs a case in
		/// cmbDataTypes_ValueChanged to change the chart.
		/// </summary>
		EnumerableData, 
		CollectionData,  
		ListData, 
		LinkedListData, 
		QueueData, 
		StackData
	}
	#endregion //DataTypes
}
