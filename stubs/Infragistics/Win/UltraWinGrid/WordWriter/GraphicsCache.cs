// Stand-in for the vendor control library (not its code): the fonts and glyph images the Word writer writes cells with.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Documents.Word;

namespace Infragistics.Win.UltraWinGrid.WordWriter
{
	internal class GraphicsCache : IDisposable
	{
		private readonly WordDocumentWriter writer;
		private readonly UltraGrid grid;
		private readonly Dictionary<CheckState, Bitmap> checkBoxes = new Dictionary<CheckState, Bitmap>();
		private readonly Dictionary<CheckState, Bitmap> radioButtons = new Dictionary<CheckState, Bitmap>();

		internal GraphicsCache(WordDocumentWriter writer, UltraGrid grid)
		{
			this.writer = writer;
			this.grid = grid;
		}

		/// <summary>A Word font with the appearance's font data and fore colour over the grid's font.</summary>
		public Infragistics.Documents.Word.Font GetFont(ref AppearanceData appData)
		{
			Infragistics.Documents.Word.Font font = this.writer.CreateFont();
			System.Drawing.Font baseFont = this.grid.Font;
			System.Drawing.Font created = appData.CreateFont(baseFont);
			System.Drawing.Font used = created ?? baseFont;
			font.Name = used.Name;
			font.Size = used.SizeInPoints;
			font.Bold = used.Bold;
			font.Italic = used.Italic;
			Color foreColor = appData.GetForeColor(true);
			if (!foreColor.IsEmpty)
				font.ForeColor = foreColor;
			if (created != null)
				created.Dispose();
			return font;
		}

		/// <summary>The appearance's image (from the grid's image list when it is an index).</summary>
		public Image GetImage(ref AppearanceData appData)
		{
			return appData.GetImage(this.grid.ImageList);
		}

		/// <summary>A 13 by 13 pixel check box image for the state.</summary>
		public Bitmap GetCheckBoxBitmap(CheckState checkState)
		{
			Bitmap bitmap;
			if (!this.checkBoxes.TryGetValue(checkState, out bitmap))
			{
				bitmap = new Bitmap(13, 13);
				using (Graphics g = Graphics.FromImage(bitmap))
				{
					g.Clear(Color.White);
					g.DrawRectangle(Pens.Black, 0, 0, 12, 12);
					if (checkState == CheckState.Checked)
						using (Pen pen = new Pen(Color.Black, 2))
							g.DrawLines(pen, new Point[] { new Point(3, 6), new Point(5, 9), new Point(10, 3) });
					else if (checkState == CheckState.Indeterminate)
						g.FillRectangle(Brushes.Gray, 3, 3, 7, 7);
				}
				this.checkBoxes[checkState] = bitmap;
			}
			return bitmap;
		}

		/// <summary>A 13 by 13 pixel radio button image for the state.</summary>
		public Bitmap GetRadioButtonBitmap(CheckState checkState)
		{
			Bitmap bitmap;
			if (!this.radioButtons.TryGetValue(checkState, out bitmap))
			{
				bitmap = new Bitmap(13, 13);
				using (Graphics g = Graphics.FromImage(bitmap))
				{
					g.Clear(Color.White);
					g.DrawEllipse(Pens.Black, 0, 0, 12, 12);
					if (checkState == CheckState.Checked)
						g.FillEllipse(Brushes.Black, 3, 3, 6, 6);
				}
				this.radioButtons[checkState] = bitmap;
			}
			return bitmap;
		}

		public void Dispose()
		{
			foreach (Bitmap bitmap in this.checkBoxes.Values)
				bitmap.Dispose();
			foreach (Bitmap bitmap in this.radioButtons.Values)
				bitmap.Dispose();
			this.checkBoxes.Clear();
			this.radioButtons.Clear();
		}
	}
}
