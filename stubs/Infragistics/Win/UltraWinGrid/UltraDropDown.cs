// Stand-in for the vendor control library (not its code): a drop-down list grid that a grid column shows as its value list.
using System;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinGrid
{
	public class UltraDropDown : UltraDropDownBase, ISupportInitialize
	{
		public event InitializeLayoutEventHandler InitializeLayout;
		public event InitializeRowEventHandler InitializeRow;
		public event EventHandler<RowSelectedEventArgs> RowSelected;

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}
	}
}
