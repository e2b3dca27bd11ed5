using System.Collections.ObjectModel;


namespace Infragistics.Samples
{
	/// <summary>
	/// Observable collection of numeric data points specifically for x and y numbers.
	/// </summary>
	public class NumericDataCollection : ObservableCollection<NumericDataPoint>
	{ 
		#region  Constructors 

		/// <summary>
		/// Initializes a new instance of the NumericDataCollection class.
		/// </summary>
		public NumericDataCollection() 
		{ 
		}

		#endregion  // Constructors 
	}

}
