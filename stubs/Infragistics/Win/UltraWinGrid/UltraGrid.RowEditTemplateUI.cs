// Stand-in for the vendor control library (not its code): where the user opens a row's edit template (the rest of the grid is in
// UltraGrid.cs). The band's, else the layout's RowEditTemplateUIType says which parts do: Default stands for the row selector
// image and a double click on the row; RowSelectorImage shows a small form picture in the row selector that a click opens;
// RowSelector opens on a click anywhere on the selector; OnEnterEditMode opens in place of a cell's edit; OnDoubleClickRow on a double click.
using System.Drawing;

namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGrid
	{
		/// <summary>The parts of the grid that open the band's row edit template (Default given as the parts it stands for).</summary>
		internal RowEditTemplateUIType RowEditTemplateUITypeOf(UltraGridBand band)
		{
			RowEditTemplateUIType types = band.Override.RowEditTemplateUIType != RowEditTemplateUIType.Default ? band.Override.RowEditTemplateUIType : this.displayLayout.Override.RowEditTemplateUIType;
			return (types & RowEditTemplateUIType.Default) != 0 ? types | RowEditTemplateUIType.RowSelectorImage | RowEditTemplateUIType.OnDoubleClickRow : types;
		}

		/// <summary>Whether the row's band has a template that the given part opens.</summary>
		private bool OpensRowEditTemplate(UltraGridRow row, RowEditTemplateUIType part)
		{
			return row.Band.RowEditTemplate != null && row.ListObject != null && (this.RowEditTemplateUITypeOf(row.Band) & part) != 0;
		}

		/// <summary>The data row whose row selector is at the point (null: none).</summary>
		private UltraGridRow RowSelectorAt(Point point)
		{
			int y;
			UltraGridRow row = this.GetLineAt(point, out y) as UltraGridRow;
			if (row == null || row.ListObject == null || row.IsGroupByRow)
				return null;
			int selector = this.RowSelectorWidth(row.Band), left = this.RowIndent(row.Band);
			return selector > 0 && point.X >= left && point.X < left + selector ? row : null;
		}

		/// <summary>The bounds of the row's row selector image on its line at y: a square at the selector's right end.</summary>
		private Rectangle RowSelectorImageRect(UltraGridRow row, int y)
		{
			int size = System.Math.Min(12, this.LineHeight - 4);
			return new Rectangle(this.RowIndent(row.Band) + this.RowSelectorWidth(row.Band) - size - 2, y + (this.LineHeight - size) / 2, size, size);
		}

		/// <summary>Draws the row selector image (a small form: a title bar over two lines) where the band's template opens from it.</summary>
		private void DrawRowSelectorImage(Graphics graphics, UltraGridRow row, int y)
		{
			if (!this.OpensRowEditTemplate(row, RowEditTemplateUIType.RowSelectorImage))
				return;
			Rectangle image = this.RowSelectorImageRect(row, y);
			graphics.FillRectangle(SystemBrushes.Window, image);
			graphics.FillRectangle(SystemBrushes.ActiveCaption, image.X, image.Y, image.Width, 3);
			graphics.DrawRectangle(SystemPens.ControlDarkDark, image.X, image.Y, image.Width - 1, image.Height - 1);
			graphics.DrawLine(SystemPens.ControlDark, image.X + 2, image.Y + 6, image.Right - 3, image.Y + 6);
			graphics.DrawLine(SystemPens.ControlDark, image.X + 2, image.Y + 9, image.Right - 3, image.Y + 9);
		}

		/// <summary>A left press on a row selector that opens the band's template (anywhere on it, or on its image) shows the template; false otherwise.</summary>
		private bool OnRowSelectorTemplateMouseDown(Point point)
		{
			UltraGridRow row = this.RowSelectorAt(point);
			int y;
			if (row == null || !(this.OpensRowEditTemplate(row, RowEditTemplateUIType.RowSelector)
				|| (this.OpensRowEditTemplate(row, RowEditTemplateUIType.RowSelectorImage) && this.GetLineAt(point, out y) == row && this.RowSelectorImageRect(row, y).Contains(point))))
				return false;
			row.ShowEditTemplate();
			return true;
		}
	}
}
