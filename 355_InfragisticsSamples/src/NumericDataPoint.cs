using System;

namespace Infragistics.Samples
{
	/// <summary>
	/// Data point with x and y double values and an index.
	/// </summary>
	public class NumericDataPoint
	{
		/// <summary>
		/// Gets or sets the X double value.
		/// </summary>
		public double X { get; set; }

		/// <summary>
		/// Gets or sets the Y double value.
		/// </summary>
		public double Y { get; set; }

		/// <summary>
		/// Gets or sets the index.
		/// </summary>
		public int Index { get; set; }
	}
}
