using System.Collections.Generic;
using System.Linq;
using Infragistics.Extension.Models;

namespace Infragistics.Samples
{
	/// <summary>
	/// The stock points of one band of years, held in a ObservableCollection (as the VB twin in 185 holds them).
	/// </summary>
	public class CollectionData : System.Collections.ObjectModel.ObservableCollection<DataStockPoint>
	{
		/// <summary>
		/// Years of the first and last points in collection order, not min and max; throws when empty.
		/// </summary>
		public string DateRange
		{
			get
			{
				var firstStockDate = ((DataDatePoint)this.First()).Date;
				var lastStockDate = ((DataDatePoint)this.Last()).Date;

				return firstStockDate.Year + " - " + lastStockDate.Year;
			}
		}
	}
}
