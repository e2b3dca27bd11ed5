// Stand-in for the vendor control library (not its code): a panel laying out its controls by grid-bag constraints.
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.Layout;

namespace Infragistics.Win.Misc
{
	/// <summary>
	/// Each constrained control sits in the cell (or cells) of its origin and span. A column is as wide as its widest control's preferred
	/// width plus insets (a row as high); space left over (or missing) is shared by the columns and rows in proportion to their weights
	/// (the largest weight of their controls), evenly where no weight is set and the panel expands to fit. In its cell, less its insets,
	/// a control fills as its Fill says, else keeps its preferred size and sits where its Anchor points.
	/// </summary>
	public class UltraGridBagLayoutPanel : Panel, ISupportInitialize
	{
		private readonly Dictionary<Control, GridBagConstraint> constraints = new Dictionary<Control, GridBagConstraint>();
		private readonly Dictionary<Control, Size> preferredSizes = new Dictionary<Control, Size>();

		public bool ExpandToFitHeight { get; set; }
		public bool ExpandToFitWidth { get; set; }

		public void SetGridBagConstraint(Control control, GridBagConstraint constraint)
		{
			this.constraints[control] = constraint;
			this.PerformLayout();
		}

		/// <summary>The size a control without a set preferred size had when it was first laid out.</summary>
		private readonly Dictionary<Control, Size> naturalSizes = new Dictionary<Control, Size>();

		protected override void OnLayout(LayoutEventArgs levent)
		{
			base.OnLayout(levent);
			List<Control> items = new List<Control>();
			foreach (Control control in this.Controls)
				if (control.Visible && this.constraints.ContainsKey(control))
					items.Add(control);
			Arrange(this.DisplayRectangle, items, this.constraints, this.PreferredSizeOf, this.ExpandToFitWidth, this.ExpandToFitHeight);
		}

		/// <summary>Lays the items out in the area by their constraints, as the class summary says (the grid-bag layout manager lays out its container with it too).</summary>
		internal static void Arrange(Rectangle area, List<Control> items, Dictionary<Control, GridBagConstraint> constraints, System.Func<Control, Size> preferredSizeOf, bool expandToFitWidth, bool expandToFitHeight)
		{
			if (items.Count == 0)
				return;
			Dictionary<Control, Point> origins = ResolveOrigins(items, constraints);
			int columns = 0, rows = 0;
			foreach (Control control in items)
			{
				GridBagConstraint c = constraints[control];
				columns = System.Math.Max(columns, origins[control].X + System.Math.Max(1, c.SpanX));
				rows = System.Math.Max(rows, origins[control].Y + System.Math.Max(1, c.SpanY));
			}
			int[] widths = new int[columns], heights = new int[rows];
			float[] weightsX = new float[columns], weightsY = new float[rows];
			foreach (Control control in items)
			{
				GridBagConstraint c = constraints[control];
				Size size = preferredSizeOf(control);
				int x = origins[control].X, y = origins[control].Y;
				int spanX = System.Math.Max(1, c.SpanX), spanY = System.Math.Max(1, c.SpanY);
				for (int i = x; i < x + spanX; i++)
					widths[i] = System.Math.Max(widths[i], (size.Width + c.Insets.Left + c.Insets.Right) / spanX);
				for (int i = y; i < y + spanY; i++)
					heights[i] = System.Math.Max(heights[i], (size.Height + c.Insets.Top + c.Insets.Bottom) / spanY);
				weightsX[x + spanX - 1] = System.Math.Max(weightsX[x + spanX - 1], c.WeightX);
				weightsY[y + spanY - 1] = System.Math.Max(weightsY[y + spanY - 1], c.WeightY);
			}
			Share(widths, weightsX, area.Width, expandToFitWidth);
			Share(heights, weightsY, area.Height, expandToFitHeight);
			foreach (Control control in items)
			{
				GridBagConstraint c = constraints[control];
				int x = origins[control].X, y = origins[control].Y;
				Rectangle cell = new Rectangle(area.X + Sum(widths, 0, x), area.Y + Sum(heights, 0, y), Sum(widths, x, System.Math.Max(1, c.SpanX)), Sum(heights, y, System.Math.Max(1, c.SpanY)));
				cell = new Rectangle(cell.X + c.Insets.Left, cell.Y + c.Insets.Top, System.Math.Max(0, cell.Width - c.Insets.Left - c.Insets.Right), System.Math.Max(0, cell.Height - c.Insets.Top - c.Insets.Bottom));
				Size size = preferredSizeOf(control);
				int width = c.Fill == FillType.Both || c.Fill == FillType.Horizontal ? cell.Width : System.Math.Min(size.Width, cell.Width);
				int height = c.Fill == FillType.Both || c.Fill == FillType.Vertical ? cell.Height : System.Math.Min(size.Height, cell.Height);
				string anchor = c.Anchor.ToString();
				int left = anchor.EndsWith("West") ? cell.X : anchor.EndsWith("East") ? cell.Right - width : cell.X + (cell.Width - width) / 2;
				int top = anchor.StartsWith("North") ? cell.Y : anchor.StartsWith("South") ? cell.Bottom - height : cell.Y + (cell.Height - height) / 2;
				control.SetBounds(left, top, width, height);
			}
		}

		/// <summary>Each item's column and row, in the items' order: an unset (negative) origin is relative to the items before it:
		/// a set column with an unset row takes the first row below the items already in its columns; a set row with an unset
		/// column the first column right of the items already in its rows; both unset, the cell right of the item before.</summary>
		private static Dictionary<Control, Point> ResolveOrigins(List<Control> items, Dictionary<Control, GridBagConstraint> constraints)
		{
			Dictionary<Control, Point> origins = new Dictionary<Control, Point>();
			Dictionary<int, int> columnBottoms = new Dictionary<int, int>(), rowEnds = new Dictionary<int, int>();
			System.Func<Dictionary<int, int>, int, int, int> next = (used, from, span) =>
			{
				int free = 0, end;
				for (int i = from; i < from + span; i++)
					if (used.TryGetValue(i, out end))
						free = System.Math.Max(free, end);
				return free;
			};
			int previousX = 0, previousY = 0, previousSpanX = 0;
			foreach (Control control in items)
			{
				GridBagConstraint c = constraints[control];
				int spanX = System.Math.Max(1, c.SpanX), spanY = System.Math.Max(1, c.SpanY);
				int x = c.OriginX, y = c.OriginY;
				if (x < 0 && y < 0)
				{
					x = previousX + previousSpanX;
					y = previousY;
				}
				else if (y < 0)
					y = next(columnBottoms, x, spanX);
				else if (x < 0)
					x = next(rowEnds, y, spanY);
				for (int i = x; i < x + spanX; i++)
					columnBottoms[i] = System.Math.Max(next(columnBottoms, i, 1), y + spanY);
				for (int i = y; i < y + spanY; i++)
					rowEnds[i] = System.Math.Max(next(rowEnds, i, 1), x + spanX);
				origins[control] = new Point(x, y);
				previousX = x;
				previousY = y;
				previousSpanX = spanX;
			}
			return origins;
		}

		private Size PreferredSizeOf(Control control)
		{
			return PreferredSizeOf(control, this.preferredSizes, this.naturalSizes);
		}

		/// <summary>A control's set preferred size, else the size it had when first laid out (kept in naturalSizes).</summary>
		internal static Size PreferredSizeOf(Control control, Dictionary<Control, Size> preferredSizes, Dictionary<Control, Size> naturalSizes)
		{
			Size size;
			if (preferredSizes.TryGetValue(control, out size))
				return size;
			if (!naturalSizes.TryGetValue(control, out size))
				naturalSizes[control] = size = control.Size;
			return size;
		}

		/// <summary>Gives the space left over (or takes the space missing) to the sizes in proportion to the weights; evenly without weights, where the panel expands to fit.</summary>
		private static void Share(int[] sizes, float[] weights, int available, bool expand)
		{
			int extra = available - Sum(sizes, 0, sizes.Length);
			float total = 0;
			foreach (float weight in weights)
				total += weight;
			if (extra == 0 || (total <= 0 && !expand && extra > 0))
				return;
			int given = 0;
			for (int i = 0; i < sizes.Length; i++)
			{
				int share = i == sizes.Length - 1 && total <= 0 ? extra - given : (int)(extra * (total > 0 ? weights[i] / total : 1f / sizes.Length));
				given += share;
				sizes[i] = System.Math.Max(0, sizes[i] + share);
			}
		}

		private static int Sum(int[] sizes, int from, int count)
		{
			int sum = 0;
			for (int i = from; i < from + count && i < sizes.Length; i++)
				sum += sizes[i];
			return sum;
		}

		/// <summary>The constraint set for the control, else null.</summary>
		public GridBagConstraint GetGridBagConstraint(Control control)
		{
			GridBagConstraint constraint;
			return this.constraints.TryGetValue(control, out constraint) ? constraint : null;
		}

		public void SetPreferredSize(Control control, Size size)
		{
			this.preferredSizes[control] = size;
			this.PerformLayout();
		}

		public Size GetPreferredSize(Control control)
		{
			Size size;
			return this.preferredSizes.TryGetValue(control, out size) ? size : control.Size;
		}

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}
	}
}
