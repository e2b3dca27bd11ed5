// Stand-in for the vendor control library (not its code): thrown when the selection is changed while a change is under way.
using System;

namespace Infragistics.Win.UltraWinPivotGrid
{
	public class CannotModifySelectionException : InvalidOperationException
	{
		public CannotModifySelectionException(string collection) : base("The " + collection + " selection is being changed.")
		{
		}
	}
}
