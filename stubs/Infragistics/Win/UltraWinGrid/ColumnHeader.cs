// Stand-in for the vendor control library (not its code): the header of a grid column.
namespace Infragistics.Win.UltraWinGrid
{
	public class ColumnHeader : HeaderBase
	{
		public int VisiblePosition { get; set; }

		/// <summary>Whether the grid's selection holds the column.</summary>
		public bool Selected
		{
			get
			{
				UltraGrid grid = this.Column == null || this.Column.Layout == null ? null : this.Column.Layout.Grid;
				return grid != null && grid.Selected.Columns.Contains(this);
			}
		}
		public bool Fixed { get; set; }
		public DefaultableBoolean FixOnRight { get; set; }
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
