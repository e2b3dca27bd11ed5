using System.Collections.Generic;
using System.Linq;
using Infragistics.Extension.Models;

namespace Infragistics.Samples
{
	/// <summary>
	/// The stock points of one band of years, held in a List (as the VB twin in 185 holds them).
	/// </summary>
	public class ListData : List<DataStockPoint>
	{
		/// <summary>
		/// Uses list order; throws when empty or when an item is not a DataDatePoint.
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
