using System.Collections.Generic;
using System.Linq;
using Infragistics.Extension.Models;

namespace Infragistics.Samples
{
	/// <summary>
	/// The stock points of one band of years, held in a Queue (as the VB twin in 185 holds them).
	/// </summary>
	public class QueueData : Queue<DataStockPoint>
	{
		/// <summary>
		/// Enumeration runs oldest to newest, so this spans the first and last enqueued points.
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
