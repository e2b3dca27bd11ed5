// Stand-in for the vendor control library (not its code): data of the grid's InitializeTemplateAddRow event.
using System;

namespace Infragistics.Win.UltraWinGrid
{
	public class InitializeTemplateAddRowEventArgs : EventArgs
	{
		public InitializeTemplateAddRowEventArgs(UltraGridRow templateAddRow)
		{
			this.TemplateAddRow = templateAddRow;
		}

		/// <summary>The row a new row starts from; its cell values are the new row's first values.</summary>
		public UltraGridRow TemplateAddRow { get; private set; }
	}
}
