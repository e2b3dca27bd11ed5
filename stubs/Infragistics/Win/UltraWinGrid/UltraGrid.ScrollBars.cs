// Stand-in for the vendor control library (not its code): the grid's vertical scroll bar (the rest of the grid is in UltraGrid.cs).
// While the lines are higher than the grid, a bar at the right scrolls them; the layout's ScrollBarLook sizes it and the
// horizontal bar (a width or height of 0 is the system's size), and the grid follows a change of those sizes at once.
using System;
using System.Linq;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGrid
	{
		private VScrollBar vScrollBar;
		private bool followingOffset;
		private Infragistics.Win.UltraWinScrollBar.ScrollBarLook hookedScrollBarLook;

		private void UpdateVerticalScrollBar(int linesHeight)
		{
			Infragistics.Win.UltraWinScrollBar.ScrollBarLook look = this.displayLayout.ScrollBarLook;
			if (look != this.hookedScrollBarLook)
			{
				if (this.hookedScrollBarLook != null)
					this.hookedScrollBarLook.Changed -= this.OnScrollBarLookChanged;
				this.hookedScrollBarLook = look;
				if (look != null)
					look.Changed += this.OnScrollBarLookChanged;
			}
			if (this.hScrollBar != null)
				this.hScrollBar.Height = look != null && look.HorizontalScrollBarHeight > 0 ? look.HorizontalScrollBarHeight : Infragistics.Win.Touch.UltraTouchProvider.Scale(this, SystemInformation.HorizontalScrollBarHeight);
			bool needed = linesHeight > this.RowsAreaHeight;
			if (needed && this.vScrollBar == null)
			{
				this.vScrollBar = new VScrollBar { Dock = DockStyle.Right };
				this.vScrollBar.ValueChanged += (sender, args) =>
				{
					if (this.scrollOffset == this.vScrollBar.Value)
						return;
					// A cancelled BeforeRowRegionScroll puts the bar back (the bar following the offset here scrolls without the events).
					if (!this.followingOffset && !this.OnBeforeRowRegionScroll())
					{
						this.vScrollBar.Value = Math.Max(this.vScrollBar.Minimum, Math.Min(this.scrollOffset, this.vScrollBar.Maximum));
						return;
					}
					this.EndCellEdit(true);
					// A step up that lands inside a line goes back to that line's top (GetLines would move it on to the next line's, where it came from).
					int top = Array.BinarySearch(this.spaceTops, this.vScrollBar.Value + this.FixedTopHeight);
					this.scrollOffset = this.vScrollBar.Value < this.scrollOffset && top < -1 ? this.spaceTops[~top - 1] - this.FixedTopHeight : this.vScrollBar.Value;
					this.Invalidate();
					if (!this.followingOffset)
						this.OnAfterRowRegionScroll();
				};
				this.Controls.Add(this.vScrollBar);
			}
			if (this.vScrollBar == null)
				return;
			this.vScrollBar.Width = look != null && look.VerticalScrollBarWidth > 0 ? look.VerticalScrollBarWidth : Infragistics.Win.Touch.UltraTouchProvider.Scale(this, SystemInformation.VerticalScrollBarWidth);
			if (needed)
			{
				// The bar scrolls the lines between those that stay in view, a page at a time.
				int fixedHeight = this.FixedTopHeight + this.FixedBottomHeight;
				this.vScrollBar.SmallChange = this.LineHeight;
				this.vScrollBar.LargeChange = Math.Max(1, this.RowsAreaHeight - fixedHeight);
				// A Maximum lowered below the value would clamp it, and the clamped value would come back as the offset: the value follows the offset first then.
				int maximum = linesHeight - fixedHeight - 1, value = Math.Max(0, Math.Min(this.scrollOffset, maximum));
				this.followingOffset = true;
				if (this.vScrollBar.Value > maximum)
					this.vScrollBar.Value = value;
				this.vScrollBar.Maximum = maximum;
				if (this.vScrollBar.Value != this.scrollOffset)
					this.vScrollBar.Value = value;
				this.followingOffset = false;
			}
			// The columns give up the scroll bar's width while it shows, so the lines are drawn again when it comes or goes.
			if (this.vScrollBar.Visible != needed)
			{
				this.vScrollBar.Visible = needed;
				this.Invalidate();
			}
		}

		/// <summary>Shows or hides the scroll bars as the lines now need them (as a paint does), so that the rows area's size holds before the grid is drawn again.</summary>
		internal void LayOutScrollBars()
		{
			System.Collections.Generic.List<object> lines = this.GetLines();
			this.UpdateVerticalScrollBar(this.LinesHeight);
			this.linesWidth = 0;
			foreach (UltraGridBand band in lines.OfType<UltraGridRow>().Select(r => r.Band).Distinct())
				this.GetCellBounds(band, 0);
			this.UpdateHorizontalScrollBar();
			this.UpdateVerticalScrollBar(this.LinesHeight);
		}

		/// <summary>The height the lines are shown in: the grid's, less the horizontal scroll bar while it shows.</summary>
		internal int RowsAreaHeight
		{
			get { return this.ClientSize.Height - (this.hScrollBar != null && this.hScrollBar.Visible ? this.hScrollBar.Height : 0); }
		}

		/// <summary>The width the lines are shown in: the grid's, less the vertical scroll bar while it shows.</summary>
		internal int RowsAreaWidth
		{
			get { return this.ClientSize.Width - (this.vScrollBar != null && this.vScrollBar.Visible ? this.vScrollBar.Width : 0); }
		}

		private void OnScrollBarLookChanged(object sender, EventArgs e)
		{
			this.Invalidate();
		}
	}
}
