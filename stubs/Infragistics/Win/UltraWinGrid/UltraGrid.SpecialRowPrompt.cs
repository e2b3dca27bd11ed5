// Stand-in for the vendor control library (not its code): where the add row's prompt shows (the rest of the grid is in UltraGrid.cs).
// Where the band's SpecialRowPromptField names a shown column, the template add row is drawn as a row and its prompt stands in that
// column's cell; else the prompt runs across the row from its left edge.
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGrid
	{
		/// <summary>The template add row's prompt: the band's TemplateAddRowPrompt, else the layout's.</summary>
		private string TemplateAddRowPromptText(UltraGridBand band)
		{
			string prompt = this.BandOverride(band).TemplateAddRowPrompt;
			return string.IsNullOrEmpty(prompt) ? this.displayLayout.Override.TemplateAddRowPrompt : prompt;
		}

		/// <summary>The shown column the band's SpecialRowPromptField names (null: none, the prompt runs across the row).</summary>
		private UltraGridColumn SpecialRowPromptColumn(UltraGridBand band)
		{
			string key = band.SpecialRowPromptField;
			return !string.IsNullOrEmpty(key) && band.Columns.Exists(key) && !band.Columns[key].Hidden ? band.Columns[key] : null;
		}

		/// <summary>Draws the template add row's prompt in its SpecialRowPromptField column's cell, while no cell of the row is active.</summary>
		private void DrawTemplateAddRowPromptInField(Graphics graphics, UltraGridRow row, int y, TextFormatFlags flags)
		{
			UltraGridColumn column = this.SpecialRowPromptColumn(row.Band);
			string prompt = this.TemplateAddRowPromptText(row.Band);
			if (column == null || string.IsNullOrEmpty(prompt) || (this.activeCell != null && this.activeCell.Row == row))
				return;
			foreach (KeyValuePair<UltraGridColumn, Rectangle> cell in this.GetCellBounds(row.Band, y).Where(c => c.Key == column && c.Value.Width > 0))
				this.DrawPromptText(graphics, prompt, Rectangle.Inflate(new Rectangle(cell.Value.X, y, cell.Value.Width, this.LineHeight), -3, 0), flags);
		}

		/// <summary>Draws the add row's prompt in the bounds in the prompt appearance's font (else the grid's) and colour (else grey).</summary>
		private void DrawPromptText(Graphics graphics, string prompt, Rectangle bounds, TextFormatFlags flags)
		{
			Appearance appearance = this.displayLayout.Override.TemplateAddRowPromptAppearance;
			using (Font font = AppearancePainting.CreateFont(this.Font, appearance.FontData))
				TextRenderer.DrawText(graphics, prompt, font ?? this.Font, bounds, AppearanceFore(appearance, SystemColors.GrayText), flags);
		}
	}
}
