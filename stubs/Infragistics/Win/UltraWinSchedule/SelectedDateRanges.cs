// Stand-in for the vendor control library (not its code): the selected days of a calendar, as ranges.
using System;
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinSchedule
{
	public class SelectedDateRanges : SelectedDateRangeCollection
	{
		internal SelectedDateRanges()
		{
		}

		/// <summary>Takes the date out of the selection: a range holding it is split around it.</summary>
		public void Remove(DateTime date)
		{
			this.RemoveDate(date.Date);
		}
	}
}
