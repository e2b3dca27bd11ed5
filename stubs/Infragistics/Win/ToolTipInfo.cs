// Stand-in for the vendor control library (not its code): what a tooltip shows.
using System;

namespace Infragistics.Win
{
	public class ToolTipInfo
	{
		public System.Drawing.Font Font { get; set; }
		public string ToolTipText { get; set; }
		public string ToolTipTitle { get; set; }
	}
}
