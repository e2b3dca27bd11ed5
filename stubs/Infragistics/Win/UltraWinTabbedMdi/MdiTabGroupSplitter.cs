// Stand-in for the vendor control library (not its code): the splitter between two tab groups of a tabbed MDI manager.
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinTabbedMdi
{
	/// <summary>
	/// Lies between the group before it and the next one; dragging it (SplitterDragging can cancel) moves it with the mouse, and
	/// letting go hands the two groups' new extents to the manager (TabGroupResizing, TabGroupResized, SplitterDragged).
	/// </summary>
	internal class MdiTabGroupSplitter : Control
	{
		private readonly UltraTabbedMdiManager manager;
		private bool dragging;
		private int grabbedAt, startedAt;

		public MdiTabGroupSplitter(UltraTabbedMdiManager manager)
		{
			this.manager = manager;
			this.SetStyle(ControlStyles.Selectable, false);
			this.SetStyle(ControlStyles.ResizeRedraw, true);
		}

		/// <summary>The group before the splitter.</summary>
		public MdiTabGroup Group { get; set; }

		/// <summary>Whether the groups lie side by side (the splitter is upright).</summary>
		public bool Upright { get; set; }

		protected override void OnPaint(PaintEventArgs e)
		{
			base.OnPaint(e);
			if (this.manager.SplitterBorderStyle != UIElementBorderStyle.None && this.Width > 1 && this.Height > 1)
				ControlPaint.DrawBorder3D(e.Graphics, this.ClientRectangle, Border3DStyle.Raised);
		}

		protected override void OnMouseDown(MouseEventArgs e)
		{
			base.OnMouseDown(e);
			if (e.Button != MouseButtons.Left || !this.manager.RaiseSplitterDragging(this.Group))
				return;
			this.dragging = true;
			this.grabbedAt = this.Upright ? e.X : e.Y;
			this.startedAt = this.Upright ? this.Left : this.Top;
		}

		protected override void OnMouseMove(MouseEventArgs e)
		{
			base.OnMouseMove(e);
			this.Cursor = this.Upright ? Cursors.VSplit : Cursors.HSplit;
			if (!this.dragging)
				return;
			int by = (this.Upright ? e.X : e.Y) - this.grabbedAt;
			if (this.Upright)
				this.Left += by;
			else
				this.Top += by;
		}

		protected override void OnMouseUp(MouseEventArgs e)
		{
			base.OnMouseUp(e);
			if (!this.dragging)
				return;
			this.dragging = false;
			int moved = (this.Upright ? this.Left : this.Top) - this.startedAt;
			this.manager.ResizeGroups(this.Group, moved);
		}
	}
}
