// Stand-in for the vendor control library (not its code): the grid's data errors (the rest of the grid is in UltraGrid.cs).
// Where the band's or the layout's SupportDataErrorInfo shows them (cells' errors, rows' or both), a cell whose column has an error text in its row's
// DataErrorInfo is drawn in the DataErrorCellAppearance colours with an error mark at its right end, and a row with a row error
// in the DataErrorRowAppearance colours, its row selector in the DataErrorRowSelectorAppearance colour with the mark. The mouse
// resting on a marked cell or row selector shows the error text in a tip.
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGrid
	{
		private System.Windows.Forms.ToolTip dataErrorTip;
		private string dataErrorTipText;

		private void HookDataErrorTips()
		{
			this.MouseMove += (s, e) => this.ShowDataErrorTip(this.DataErrorAt(e.Location) ?? this.ToolTipTextAt(e.Location), e.Location);
			this.MouseLeave += (s, e) => this.ShowDataErrorTip(null, Point.Empty);
		}

		/// <summary>Whether the band's (else the layout's) SupportDataErrorInfo shows the data errors of that part (RowsOnly: rows', CellsOnly: cells').</summary>
		private bool ShowsDataErrors(UltraGridBand band, SupportDataErrorInfo part)
		{
			SupportDataErrorInfo support = band != null && band.Override.SupportDataErrorInfo != SupportDataErrorInfo.None ? band.Override.SupportDataErrorInfo : this.displayLayout.Override.SupportDataErrorInfo;
			return support == part || support == SupportDataErrorInfo.RowsAndCells;
		}

		/// <summary>The error text of the cell's column in its row where the grid shows data errors (null: none).</summary>
		private string CellDataError(UltraGridCell cell)
		{
			if (cell.Row.ListObject == null || cell.Row.IsGroupByRow || !this.ShowsDataErrors(cell.Row.Band, SupportDataErrorInfo.CellsOnly))
				return null;
			string error = cell.Row.DataErrorInfo.GetColumnError(cell.Column.Key);
			return string.IsNullOrEmpty(error) ? null : error;
		}

		/// <summary>The row's error text where the grid shows data errors (null: none).</summary>
		private string RowDataError(UltraGridRow row)
		{
			if (row.ListObject == null || row.IsGroupByRow || !this.ShowsDataErrors(row.Band, SupportDataErrorInfo.RowsOnly))
				return null;
			string error = row.DataErrorInfo.RowError;
			return string.IsNullOrEmpty(error) ? null : error;
		}

		/// <summary>The colour the band's (else the layout's) data error appearance (part) sets (Empty: none).</summary>
		private Color DataErrorAppearanceColor(UltraGridBand band, System.Func<UltraGridOverride, Appearance> part, bool back)
		{
			foreach (UltraGridOverride settings in new[] { band.Override, this.displayLayout.Override })
			{
				Appearance appearance = settings == null ? null : part(settings);
				Color color = appearance == null ? Color.Empty : back ? appearance.BackColor : appearance.ForeColor;
				if (!color.IsEmpty)
					return color;
			}
			return Color.Empty;
		}

		/// <summary>A cell in error takes the data error cell appearance's colour, a cell of a row in error the row's (Empty: none).</summary>
		private Color DataErrorColor(UltraGridCell cell, bool back)
		{
			Color color = this.CellDataError(cell) != null ? this.DataErrorAppearanceColor(cell.Row.Band, o => o.DataErrorCellAppearance, back) : Color.Empty;
			if (color.IsEmpty && this.RowDataError(cell.Row) != null)
				color = this.DataErrorAppearanceColor(cell.Row.Band, o => o.DataErrorRowAppearance, back);
			return color;
		}

		/// <summary>The error mark (a red disc with a white "!") at the right end of the bounds.</summary>
		private static Rectangle DataErrorMarkRect(Rectangle bounds)
		{
			int size = System.Math.Max(0, System.Math.Min(12, bounds.Height - 4));
			return new Rectangle(bounds.Right - size - 3, bounds.Y + (bounds.Height - size) / 2, size, size);
		}

		private static void DrawDataErrorMark(Graphics graphics, Rectangle bounds)
		{
			Rectangle mark = DataErrorMarkRect(bounds);
			System.Drawing.Drawing2D.SmoothingMode smoothing = graphics.SmoothingMode;
			graphics.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.AntiAlias;
			graphics.FillEllipse(Brushes.Red, mark);
			graphics.SmoothingMode = smoothing;
			int middle = mark.X + mark.Width / 2;
			graphics.FillRectangle(Brushes.White, middle - 1, mark.Y + 2, 2, mark.Height - 6);
			graphics.FillRectangle(Brushes.White, middle - 1, mark.Bottom - 3, 2, 2);
		}

		/// <summary>The error text of the cell or row selector under the point (null: none).</summary>
		private string DataErrorAt(Point point)
		{
			UltraGridCell cell = this.GetCellFromPoint(point);
			if (cell != null)
				return this.CellDataError(cell);
			int y;
			UltraGridRow row = this.GetLineAt(point, out y) as UltraGridRow;
			if (row == null || row.ListObject == null)
				return null;
			int selector = this.RowSelectorWidth(row.Band), left = this.RowIndent(row.Band);
			return selector > 0 && point.X >= left && point.X < left + selector ? this.RowDataError(row) : null;
		}

		/// <summary>Over an error (else over a ToolTipText) the tip shows its text beside the mouse; elsewhere the tip goes.</summary>
		private void ShowDataErrorTip(string text, Point point)
		{
			if (text == this.dataErrorTipText)
				return;
			this.dataErrorTipText = text;
			if (this.dataErrorTip == null)
			{
				if (text == null)
					return;
				this.dataErrorTip = new System.Windows.Forms.ToolTip();
				this.Disposed += (s, e) => this.dataErrorTip.Dispose();
			}
			if (text == null)
				this.dataErrorTip.Hide(this);
			else
				this.dataErrorTip.Show(text, this, point.X + 12, point.Y + 20);
		}
	}
}
