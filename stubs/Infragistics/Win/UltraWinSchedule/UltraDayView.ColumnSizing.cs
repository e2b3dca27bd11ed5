// Stand-in for the vendor control library (not its code): the day view's column and day settings (each change lays the view out again) and the dragging of a column's border.
namespace Infragistics.Win.UltraWinSchedule
{
	public partial class UltraDayView
	{
		private DefaultableBoolean allowColumnResizing, showOwnerHeader;
		private int maximumVisibleDays, minimumColumnWidth, preferredColumnWidth, preferredInViewColumnCount, preferredInViewGroupCount;

		/// <summary>Whether a column's border in the headings can be dragged to size the columns.</summary>
		public DefaultableBoolean AllowColumnResizing { get { return this.allowColumnResizing; } set { this.allowColumnResizing = value; this.Invalidate(); } }
		public DefaultableBoolean ShowOwnerHeader { get { return this.showOwnerHeader; } set { this.showOwnerHeader = value; this.Invalidate(); } }
		/// <summary>The most days shown at once (0: all the selected days).</summary>
		public int MaximumVisibleDays { get { return this.maximumVisibleDays; } set { this.maximumVisibleDays = value; this.Invalidate(); } }
		public int MinimumColumnWidth { get { return this.minimumColumnWidth; } set { this.minimumColumnWidth = value; this.Invalidate(); } }
		public int PreferredColumnWidth { get { return this.preferredColumnWidth; } set { this.preferredColumnWidth = value; this.Invalidate(); } }
		public int PreferredInViewColumnCount { get { return this.preferredInViewColumnCount; } set { this.preferredInViewColumnCount = value; this.Invalidate(); } }
		public int PreferredInViewGroupCount { get { return this.preferredInViewGroupCount; } set { this.preferredInViewGroupCount = value; this.Invalidate(); } }

		private int resizeFromX = -1, resizeFromWidth;
		private System.Windows.Forms.Cursor cursorBeforeBorder;

		/// <summary>The width of the columns in view (they share the room beside the time column).</summary>
		private int ColumnWidth
		{
			get { return System.Math.Max(1, (this.SlotsRight - DescriptorWidth) / System.Math.Max(1, this.Columns().Count)); }
		}

		/// <summary>Whether the point is on a column's right border in the headings (where AllowColumnResizing allows a drag).</summary>
		private bool OnColumnBorder(System.Drawing.Point point)
		{
			if (!this.AllowColumnResizingResolved || point.Y < 0 || point.Y >= HeaderHeight || point.X <= DescriptorWidth + 3)
				return false;
			int offset = point.X - DescriptorWidth + 3, width = this.ColumnWidth;
			return offset % width <= 6 && offset / width <= this.Columns().Count;
		}

		/// <summary>A press on a column's border starts a resize; true where it did.</summary>
		private bool BeginColumnResize(System.Windows.Forms.MouseEventArgs e)
		{
			if (e.Button != System.Windows.Forms.MouseButtons.Left || !this.OnColumnBorder(e.Location))
				return false;
			this.resizeFromX = e.X;
			this.resizeFromWidth = this.ColumnWidth;
			return true;
		}

		/// <summary>While a border is dragged, the columns take the width it is dragged to: as many as fit at it show, sharing the width;
		/// over a border the pointer shows that it can be dragged. True while a resize goes on.</summary>
		private bool DragColumnBorder(System.Windows.Forms.MouseEventArgs e)
		{
			if (this.resizeFromX < 0)
			{
				bool over = this.OnColumnBorder(e.Location);
				if (over != (this.cursorBeforeBorder != null))
				{
					System.Windows.Forms.Cursor cursor = over ? System.Windows.Forms.Cursors.VSplit : this.cursorBeforeBorder;
					this.cursorBeforeBorder = over ? this.Cursor : null;
					this.Cursor = cursor;
				}
				return false;
			}
			int width = System.Math.Max(System.Math.Max(this.MinimumColumnWidth, 10), this.resizeFromWidth + e.X - this.resizeFromX);
			int inView = System.Math.Max(1, (this.SlotsRight - DescriptorWidth) / width);
			if (inView != this.PreferredInViewColumnCount)
				this.PreferredInViewColumnCount = inView;
			return true;
		}
	}
}
