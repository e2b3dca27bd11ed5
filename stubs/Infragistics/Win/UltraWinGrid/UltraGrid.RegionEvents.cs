// Stand-in for the vendor control library (not its code): the grid's scroll region and row activation events (the rest of the grid is in UltraGrid.cs).
// The grid has one row and one column scroll region, its client area: BeforeRowRegionScroll (cancelable) and AfterRowRegionScroll come where
// the rows scroll (scroll bar, wheel, a row brought into view), AfterColRegionScroll where the cells scroll sideways, AfterColRegionSize and
// AfterRowRegionSize where the grid is sized, and BeforeRowDeactivate (cancelable) before another row becomes active.
using System;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGrid
	{
		/// <summary>Raises BeforeRowRegionScroll; false when a handler cancelled the scroll.</summary>
		private bool OnBeforeRowRegionScroll()
		{
			BeforeRowRegionScrollEventArgs e = new BeforeRowRegionScrollEventArgs();
			if (this.BeforeRowRegionScroll != null)
				this.BeforeRowRegionScroll(this, e);
			return !e.Cancel;
		}

		private void OnAfterRowRegionScroll()
		{
			if (this.AfterRowRegionScroll != null)
				this.AfterRowRegionScroll(this, new RowScrollRegionEventArgs());
		}

		private void OnAfterColRegionScroll()
		{
			if (this.AfterColRegionScroll != null)
				this.AfterColRegionScroll(this, new ColScrollRegionEventArgs());
		}

		/// <summary>Raises BeforeRowDeactivate when there's an active row; false when a handler cancelled (the row stays active). Asked once for a change that sets the active cell and then its row.</summary>
		private bool OnBeforeRowDeactivate()
		{
			if (this.ActiveRow == null || this.rowDeactivateAsked)
				return true;
			CancelEventArgs e = new CancelEventArgs();
			if (this.BeforeRowDeactivate != null)
				this.BeforeRowDeactivate(this, e);
			return !e.Cancel;
		}

		private bool rowDeactivateAsked;

		/// <summary>The grid's size is its scroll regions' size: a new size raises AfterColRegionSize and AfterRowRegionSize.</summary>
		protected override void OnSizeChanged(EventArgs e)
		{
			base.OnSizeChanged(e);
			if (this.AfterColRegionSize != null)
				this.AfterColRegionSize(this, new ColScrollRegionEventArgs());
			if (this.AfterRowRegionSize != null)
				this.AfterRowRegionSize(this, new RowScrollRegionEventArgs());
		}
	}
}
