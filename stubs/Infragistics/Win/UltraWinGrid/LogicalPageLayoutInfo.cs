// Stand-in for the vendor control library (not its code): the layout of the logical pages of a print.
using System;

namespace Infragistics.Win.UltraWinGrid
{
	public class LogicalPageLayoutInfo
	{
		public int FitWidthToPages { get; set; }
		public string PageHeader { get; set; }
		public Appearance PageHeaderAppearance { get; set; } = new Appearance();
		public int PageHeaderHeight { get; set; }
	}
}
