// Stand-in for the vendor control library (not its code): the print document of a grid.
using System;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinGrid
{
	public class UltraGridPrintDocument : Infragistics.Win.Printing.UltraPrintDocument
	{
		public UltraGridPrintDocument()
		{
		}

		public UltraGridPrintDocument(IContainer container)
		{
			if (container != null)
				container.Add(this);
		}

		public UltraGrid Grid { get; set; }
	}
}
