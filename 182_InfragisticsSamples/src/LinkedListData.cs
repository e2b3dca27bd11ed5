using System.Collections.Generic;
using System.Linq;
using Infragistics.Extension.Models;

namespace Infragistics.Samples
{
	/// <summary>
	/// The stock points of one band of years, held in a LinkedList (as the VB twin in 185 holds them).
	/// </summary>
	public class LinkedListData : LinkedList<DataStockPoint>
	{
		/// <summary>
		/// First and Last are null when the list is empty, so reading Value throws.
		/// </summary>
		public string DateRange
		{
			get
			{
				var firstStockDate = ((DataDatePoint)this.First.Value).Date;
				var lastStockDate = ((DataDatePoint)this.Last.Value).Date;

				return firstStockDate.Year + " - " + lastStockDate.Year;
			}
		}
	}
}
