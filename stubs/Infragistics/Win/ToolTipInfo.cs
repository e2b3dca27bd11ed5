// Stand-in for the vendor control library (not its code): what a tooltip shows.
using System;

namespace Infragistics.Win
{
	public class ToolTipInfo
	{
		public ToolTipInfo()
		{
		}

		/// <summary>A tooltip shown at the point.</summary>
		public ToolTipInfo(System.Drawing.Point location)
		{
			this.Location = location;
		}

		public System.Drawing.Point Location { get; set; }
		public int MaxWidth { get; set; }
		public System.Drawing.Font Font { get; set; }
		public string ToolTipText { get; set; }
		public string ToolTipTitle { get; set; }
	}
}
