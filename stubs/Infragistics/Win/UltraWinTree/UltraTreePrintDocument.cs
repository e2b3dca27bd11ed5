// Stand-in for the vendor control library (not its code): the print document of a tree (a plain print document).
using System.ComponentModel;

namespace Infragistics.Win.UltraWinTree
{
	public class UltraTreePrintDocument : Infragistics.Win.Printing.UltraPrintDocument
	{
		public UltraTreePrintDocument()
		{
		}

		public UltraTreePrintDocument(IContainer container) : base(container)
		{
		}

		/// <summary>The tree that is printed.</summary>
		public UltraTree Tree { get; set; }
	}
}
