// Stand-in for the vendor control library (not its code): the month and week views' previous and next owner buttons.
namespace Infragistics.Win.UltraWinSchedule
{
	public abstract partial class UltraMonthViewSingleBase
	{
		/// <summary>How many owners have areas, in view or not.</summary>
		private int ownerCount;

		/// <summary>The active owner last brought into view (the owner buttons may then move it out of view again).</summary>
		private Owner ownerBroughtIntoView;

		/// <summary>Whether the owner headers have a button that moves the owners in view by the step (-1: previous, 1: next): with OwnerNavigationStyle
		/// PrevNext (in the header) or TwoLine (on a second line under it), while owners are out of view that way.</summary>
		private bool HasOwnerButton(int step, int inView)
		{
			return this.OwnerNavigationStyle != OwnerNavigationStyle.OnlyOwnerHeader && inView < this.ownerCount
				&& (step < 0 ? this.firstOwnerInView > 0 : this.firstOwnerInView + inView < this.ownerCount);
		}

		/// <summary>The button's bounds: the previous one at the left of the first area's header, the next one at the right of the last's.</summary>
		private System.Drawing.Rectangle OwnerButtonBounds(int step, int inView)
		{
			int size = HeaderHeight, y = this.OwnerHeaderHeight - size;
			return new System.Drawing.Rectangle(step < 0 ? 0 : inView * this.AreaWidth - size, y, size, size);
		}

		/// <summary>The step of the owner button at the point (0 where there is none).</summary>
		private int OwnerStepAt(System.Drawing.Point point)
		{
			int inView = this.AreaOwners().Count;
			foreach (int step in new[] { -1, 1 })
				if (this.HasOwnerButton(step, inView) && this.OwnerButtonBounds(step, inView).Contains(point))
					return step;
			return 0;
		}

		/// <summary>Draws the owner buttons there are over the headers.</summary>
		private void PaintOwnerButtons(System.Drawing.Graphics g, int inView)
		{
			foreach (int step in new[] { -1, 1 })
				if (this.HasOwnerButton(step, inView))
					System.Windows.Forms.ControlPaint.DrawScrollButton(g, this.OwnerButtonBounds(step, inView), step < 0 ? System.Windows.Forms.ScrollButton.Left : System.Windows.Forms.ScrollButton.Right, System.Windows.Forms.ButtonState.Normal);
		}
	}
}
