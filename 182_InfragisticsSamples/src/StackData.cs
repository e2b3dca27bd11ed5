using System.Collections.Generic;
using System.Linq;
using Infragistics.Extension.Models;

namespace Infragistics.Samples
{
	/// <summary>
	/// The stock points of one band of years, held in a Stack (as the VB twin in 185 holds them).
	/// </summary>
	public class StackData : Stack<DataStockPoint>
	{
		/// <summary>
		/// Enumeration starts at the top, so pushing 2010 then 2015 gives &quot;2015 - 2010&quot;.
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
