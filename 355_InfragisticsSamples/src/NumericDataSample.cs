/*
 * Fills a NumericDataCollection with nine fixed points when it is constructed, with X running 1 to
 * 9 and preset Y values, then numbers each point's Index by its position in the list.
 */
using System;


namespace Infragistics.Samples
{
	/// <summary>
	/// Static data store.
	/// </summary>
	public class NumericDataSample : NumericDataCollection
	{
		#region  Constructors 

		/// <summary>
		/// Initializes a new instance of the NumericDataSample class.
		/// </summary>
		public NumericDataSample()
		{
			this.Add(new NumericDataPoint()
			{ 
				X = 1, Y = 1, 
			});
			this.Add(new NumericDataPoint()
			{ 
				X = 2, Y = 2, 
			});
			this.Add(new NumericDataPoint()
			{ 
				X = 3, Y = 6, 
			});
			this.Add(new NumericDataPoint()
			{ 
				X = 4, Y = 8, 
			});
			this.Add(new NumericDataPoint()
			{ 
				X = 5, Y = 2, 
			});
			this.Add(new NumericDataPoint()
			{ 
				X = 6, Y = 6, 
			});
			this.Add(new NumericDataPoint()
			{ 
				X = 7, Y = 4, 
			});
			this.Add(new NumericDataPoint()
			{ 
				X = 8, Y = 2, 
			});
			this.Add(new NumericDataPoint()
			{ 
				X = 9, Y = 1, 
			});

			// This runs after every Add so each point is numbered, starting at zero: the X=1 point
			// gets Index 0 and the X=9 point gets Index 8.
			int i = 0;
			foreach (NumericDataPoint p in this.Items)
			{
				p.Index = i++;
			}
		}

		#endregion  // Constructors 
	}
}
