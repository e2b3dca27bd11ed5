// Stand-in for the vendor control library (not its code): the header over a band's row selectors (the rest of the grid is in
// UltraGrid.cs). Where the band's, else the layout's RowSelectorHeaderStyle is set (or a row selector header appearance is), each
// header line of a band with row selectors has a header over them: SeparateElement is a header of its own in the row selector
// header appearance (its element, RowSelectorHeaderUIElement, takes clicks); ExtendFirstColumn carries the column headers' face
// over it; the column chooser button styles show a button there that opens the column chooser.
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGrid
	{
		private RowSelectorHeaderStyle RowSelectorHeaderStyleOf(UltraGridBand band)
		{
			RowSelectorHeaderStyle style = band.Override.RowSelectorHeaderStyle != RowSelectorHeaderStyle.Default ? band.Override.RowSelectorHeaderStyle : this.displayLayout.Override.RowSelectorHeaderStyle;
			if (style == RowSelectorHeaderStyle.Default && !this.displayLayout.Override.RowSelectorHeaderAppearance.BackColor.IsEmpty)
				style = RowSelectorHeaderStyle.SeparateElement;
			return style;
		}

		/// <summary>The bands' row selector headers: one left of each header line whose band shows row selectors and a header style.</summary>
		private List<KeyValuePair<UltraGridBand, Rectangle>> RowSelectorHeaderBounds()
		{
			return this.GetHeaderBounds().Where(h => h.Key.Band != null && this.RowSelectorWidth(h.Key.Band) > 0 && this.RowSelectorHeaderStyleOf(h.Key.Band) != RowSelectorHeaderStyle.Default)
				.GroupBy(h => new { h.Key.Band, h.Value.Y })
				.Select(g => new KeyValuePair<UltraGridBand, Rectangle>(g.Key.Band, new Rectangle(this.RowIndent(g.Key.Band), g.Key.Y, this.RowSelectorWidth(g.Key.Band), g.Max(h => h.Value.Height)))).ToList();
		}

		private void DrawRowSelectorHeaders(Graphics graphics)
		{
			foreach (KeyValuePair<UltraGridBand, Rectangle> header in this.RowSelectorHeaderBounds())
			{
				RowSelectorHeaderStyle style = this.RowSelectorHeaderStyleOf(header.Key);
				Appearance appearance = style == RowSelectorHeaderStyle.ExtendFirstColumn ? this.displayLayout.Override.HeaderAppearance : this.displayLayout.Override.RowSelectorHeaderAppearance;
				Color back = appearance.BackColor.IsEmpty ? SystemColors.Control : appearance.BackColor;
				if (style == RowSelectorHeaderStyle.ExtendFirstColumn)
				{
					// The first column's header face runs on over the selectors, with no edge between them.
					using (Brush brush = new SolidBrush(back))
						graphics.FillRectangle(brush, header.Value.X, header.Value.Y, header.Value.Width + 2, header.Value.Height - 1);
					graphics.DrawLine(SystemPens.ControlDark, header.Value.X, header.Value.Bottom - 1, header.Value.Right, header.Value.Bottom - 1);
					continue;
				}
				this.DrawHeaderFace(graphics, header.Value, back, !appearance.BackColor.IsEmpty, this.displayLayout.Override.HeaderStyle, this.UseOsThemes == DefaultableBoolean.False);
				if (style == RowSelectorHeaderStyle.ColumnChooserButton || style == RowSelectorHeaderStyle.ColumnChooserButtonWithSeparator)
				{
					Rectangle button = Rectangle.Inflate(header.Value, -1, -1);
					ControlPaint.DrawButton(graphics, button, ButtonState.Normal);
					// A small grid of columns on the button.
					for (int i = 0; i < 3; i++)
						graphics.DrawRectangle(SystemPens.ControlText, button.X + button.Width / 2 - 5 + i * 3, button.Y + button.Height / 2 - 4, 3, 8);
					if (style == RowSelectorHeaderStyle.ColumnChooserButtonWithSeparator)
						graphics.DrawLine(SystemPens.ControlDarkDark, header.Value.Right - 1, header.Value.Y, header.Value.Right - 1, header.Value.Bottom);
				}
			}
		}

		/// <summary>A row selector header element for each separate row selector header.</summary>
		internal void AddRowSelectorHeaderElements(UIElement gridElement)
		{
			foreach (KeyValuePair<UltraGridBand, Rectangle> header in this.RowSelectorHeaderBounds())
				if (this.RowSelectorHeaderStyleOf(header.Key) != RowSelectorHeaderStyle.ExtendFirstColumn)
					gridElement.ChildElements.Add(new RowSelectorHeaderUIElement(gridElement) { Rect = header.Value });
		}

		/// <summary>A press on a column chooser button over the row selectors opens the column chooser; true when the press was on one.</summary>
		private bool OnRowSelectorHeaderMouseDown(Point point)
		{
			KeyValuePair<UltraGridBand, Rectangle> header = this.RowSelectorHeaderBounds().FirstOrDefault(h => h.Value.Contains(point));
			RowSelectorHeaderStyle style = header.Key == null ? RowSelectorHeaderStyle.Default : this.RowSelectorHeaderStyleOf(header.Key);
			if (style != RowSelectorHeaderStyle.ColumnChooserButton && style != RowSelectorHeaderStyle.ColumnChooserButtonWithSeparator)
				return false;
			this.ShowColumnChooser();
			return true;
		}
	}
}
