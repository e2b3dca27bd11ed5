// Stand-in for the vendor control library (not its code): the header of a grid column.
using System.Linq;

namespace Infragistics.Win.UltraWinGrid
{
	public class ColumnHeader : HeaderBase
	{
		private int visiblePosition;

		/// <summary>
		/// The column's place among its band's columns (in a group layout, among its group's columns). Setting it on a column of a band
		/// puts the column at that place; the columns at and after it that would share a place with it move one place on each.
		/// </summary>
		public int VisiblePosition
		{
			get { return this.visiblePosition; }
			set
			{
				this.visiblePosition = value;
				UltraGridBand band = this.Band;
				if (band == null || band.Columns.IndexOf(this.Column) < 0)
					return;
				UltraGridGroup group = UltraGrid.GroupOf(this.Column);
				int taken = value;
				foreach (UltraGridColumn other in band.Columns.Where(c => c != this.Column && UltraGrid.GroupOf(c) == group && c.Header.visiblePosition >= value).OrderBy(c => c.Header.visiblePosition).ThenBy(c => c.Index).ToList())
				{
					if (other.Header.visiblePosition > taken)
						break;
					other.Header.visiblePosition = ++taken;
				}
				if (band.Layout != null && band.Layout.Grid != null)
					band.Layout.Grid.Invalidate();
			}
		}

		/// <summary>Keeps the position as it is given (a position inside a group of the band's Groups, a saved layout's), moving no other column.</summary>
		internal void SetVisiblePosition(int value)
		{
			this.visiblePosition = value;
		}

		/// <summary>Whether the grid's selection holds the column.</summary>
		public bool Selected
		{
			get
			{
				UltraGrid grid = this.Column == null || this.Column.Layout == null ? null : this.Column.Layout.Grid;
				return grid != null && grid.Selected.Columns.Contains(this);
			}
		}
		/// <summary>Whether the column stays in view at the band's left (or right) edge; a change shows at once.</summary>
		public bool Fixed { get { return this.@fixed; } set { this.@fixed = value; this.Repaint(); } }
		private bool @fixed;
		public DefaultableBoolean FixOnRight { get { return this.fixOnRight; } set { this.fixOnRight = value; this.Repaint(); } }
		private DefaultableBoolean fixOnRight;

		/// <summary>The band's grid redraws with a changed setting.</summary>
		private void Repaint()
		{
			UltraGridBand band = this.Band;
			if (band != null && band.Layout != null && band.Layout.Grid != null)
				band.Layout.Grid.Invalidate();
		}
		public TextOrientationInfo TextOrientation { get; set; }

		/// <summary>The column this header heads.</summary>
		public new UltraGridColumn Column { get; internal set; }

		public override UltraGridBand Band
		{
			get { return this.Column == null ? null : this.Column.Band; }
		}
		public HeaderCheckBoxVisibility CheckBoxVisibility { get; set; }
		public HeaderCheckBoxSynchronization CheckBoxSynchronization { get; set; }
		/// <summary>The header's setting, else its band's, else the layout's; Band when none is set.</summary>
		public HeaderCheckBoxSynchronization CheckBoxSynchronizationResolved
		{
			get
			{
				if (this.CheckBoxSynchronization != HeaderCheckBoxSynchronization.Default)
					return this.CheckBoxSynchronization;
				UltraGridBand band = this.Column == null ? null : this.Column.Band;
				if (band != null && band.Override.HeaderCheckBoxSynchronization != HeaderCheckBoxSynchronization.Default)
					return band.Override.HeaderCheckBoxSynchronization;
				if (band != null && band.Layout != null && band.Layout.Override.HeaderCheckBoxSynchronization != HeaderCheckBoxSynchronization.Default)
					return band.Layout.Override.HeaderCheckBoxSynchronization;
				return HeaderCheckBoxSynchronization.Band;
			}
		}
		/// <summary>The caption goes back to the column's key.</summary>
		public void ResetCaption()
		{
			this.Caption = this.Column == null ? null : this.Column.Key;
		}
		public string ToolTipText { get; set; }
	}
}
