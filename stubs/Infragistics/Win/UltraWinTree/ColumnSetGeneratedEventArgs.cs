// Stand-in for the vendor control library (not its code): the column set the tree made for a bound list.
using System;

namespace Infragistics.Win.UltraWinTree
{
	public class ColumnSetGeneratedEventArgs : EventArgs
	{
		public ColumnSetGeneratedEventArgs(UltraTreeColumnSet columnSet)
		{
			this.ColumnSet = columnSet;
		}

		public UltraTreeColumnSet ColumnSet { get; private set; }
	}
}
