// Stand-in for the vendor control library (not its code): the base of the grid and drop-down grid controls.
using System;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
	public abstract class UltraGridBase : UltraControlBase
	{
		/// <summary>The stand-in grids raise no events for these ids.</summary>
		internal virtual void FireCommonEvent(CommonEventIds id, EventArgs e)
		{
		}

		/// <summary>The images appearances can name by index.</summary>
		public ImageList ImageList { get; set; }
	}
}
